''' <summary>
''' Drives Form1 end to end on a synthetic image from MakeRom. Each test opens the image through
''' OpenForm1, then changes it through the form's controls or by invoking private mouse handlers by
''' reflection. It then checks the controls, or saves with the overwrite menu and reads the file
''' back. Expected bytes follow the fixed tables MakeRom writes in each 16 KB bank, such as scroll
''' lists at &amp;H3410, sprite indices at &amp;H343C and Y, checkpoint and pointer tables from
''' &amp;H3B10. Only tests that save keep the path so they can read the file again.
''' </summary>
Public Class Form1Tests
    <Fact>
    Sub OpensStageZeroAndSavesTheJoinedScrollInPlace()
        Dim path As String = MakeRom()
        Dim f As Form1 = OpenForm1(path)
        Assert.Equal("Rockman 2 Parameter Editor", f.Text)
        Assert.Equal("23 81 42 03", f.TxT_Scr.Text)
        ' Dragging label 4 ten pixels left joins it onto the segment before it, which shortens
        ' stage 0's list by one byte.
        Drag(f, 4, -10, 0)
        Assert.Equal("85 42 03", f.TxT_Scr.Text)
        f.M_F_OverWrite.PerformClick()
        Dim rom As Byte() = IO.File.ReadAllBytes(path)
        ' The file keeps MakeRom's length of 16 + 16 * &H4000 = 262160 bytes, so the save
        ' overwrites in place instead of growing the file.
        Assert.Equal(262160, rom.Length)
        ' The shortened list 85 42 03 is followed straight away by the second list 82 01 and its 0
        ' end, one byte earlier than MakeRom placed them.
        Assert.Equal(New Byte() {&H85, &H42, 3, &H82, 1, 0}, rom.Skip(&H3410).Take(6).ToArray())
        ' The joined segment's sprite index is dropped and list 2's entries move up.
        Assert.Equal(New Byte() {0, &H12, &H24, &H48, &H5A, 0}, rom.Skip(&H343C).Take(6).ToArray())
        f.Close()
    End Sub

    <Fact>
    Sub DraggingSplitsASegmentRightUpOrDown()
        Dim f As Form1 = OpenForm1(MakeRom())
        Drag(f, 3, 10, 0)
        ' A drag to the right splits the first segment. The two vertical drags then change only
        ' the new first byte, to 80 and then to 40.
        Assert.Equal("22 20 81 42 03", f.TxT_Scr.Text)
        Drag(f, 1, 0, -20)
        Assert.Equal("80 21 20 81 42 03", f.TxT_Scr.Text)
        Drag(f, 1, 0, 40)
        Assert.Equal("40 21 20 81 42 03", f.TxT_Scr.Text)
        ' Dragging from label 0 moves every label by the cursor's step.
        Dim before As Drawing.Point() = f.Pn_Scroll.Controls.Cast(Of Control).Select(Function(c) c.Location).ToArray()
        Invoke(f, "labelGroup_MouseDown", f.Pn_Scroll.Controls(0), Mouse(MouseButtons.Left, 1, 1))
        ' There is a mouse-down and a move with no mouse-up. The move from x 1 to x 6 is the
        ' 5-pixel step that the next assert expects on every label.
        Invoke(f, "Pn_Scroll_MouseMove", f.Pn_Scroll.Controls(0), Mouse(MouseButtons.Left, 6, 1))
        Assert.Equal(before.Select(Function(p) p + New Drawing.Size(5, 0)), f.Pn_Scroll.Controls.Cast(Of Control).Select(Function(c) c.Location))
        f.Close()
    End Sub

    <Fact>
    Sub ChoosingStagesOneAndNineRedrawsThem()
        Dim f As Form1 = OpenForm1(MakeRom())
        f.stgsel.SelectedIndex = 1
        ' Stage 1's list ends in 04 because MakeRom writes 3 + s Mod 2 as the last byte.
        Assert.Equal("23 81 42 04", f.TxT_Scr.Text)
        Assert.Equal(14, f.Pn_Scroll.Controls.Count)
        ' Showing stage 1 points stage 9 past stage 1's first list, at its second list.
        f.stgsel.SelectedIndex = 9
        Assert.Equal("82 01", f.TxT_Scr.Text)
        ' &H44 is the value MakeRom places right after the three Y positions &H40 &H50 &H60.
        Assert.Equal(&H44, f.num_Ypos1.Value)
        f.Close()
    End Sub

    <Fact>
    Sub ValueBoxesAndChipCombosAreSaved()
        Dim path As String = MakeRom()
        Dim f As Form1 = OpenForm1(path)
        ' MakeRom's default chip value is 3, written as the first byte of each stage's pair at
        ' ChipAdr.
        Assert.Equal(3, f.Cm_Chip1.SelectedIndex)
        f.stgsel.SelectedIndex = &HA
        f.num_Shutter.Value = &HB
        f.num_Boss.Value = &HD
        f.num_ShutterPal.Value = &H55
        f.Num_ShutterY.Value = &H40
        f.num_Ypos2.Value = &H90
        f.Cm_Chip1.SelectedIndex = 7
        f.Cm_Chip2.SelectedIndex = 1
        f.M_F_OverWrite.PerformClick()
        Dim rom As Byte() = IO.File.ReadAllBytes(path)
        ' Stage &HA's chip pair sits at ChipAdr + &HA * 2, which is ChipAdr + 20.
        Assert.Equal(New Byte() {7, 1}, rom.Skip(ChipAdr + &HA * 2).Take(2).ToArray())
        ' Shutter Y, shutter palette, shutter and boss are four tables of 14 bytes, one byte per
        ' stage. Stage &HA's boss byte is therefore at ShutterYAdr + 42 + 10.
        Assert.Equal(&H40, rom(ShutterYAdr + &HA))
        Assert.Equal(&H55, rom(ShutterYAdr + 14 + &HA))
        Assert.Equal(&HB, rom(ShutterYAdr + 28 + &HA))
        Assert.Equal(&HD, rom(ShutterYAdr + 42 + &HA))
        ' Stage &HA's second Y position is saved in bank 2, at 2 * &H4000 + &H3B14.
        Assert.Equal(&H90, rom(2 * &H4000 + &H3B14))
        ' Stage 0's pair keeps MakeRom's 3 and 5, so only the edited stage changes.
        Assert.Equal(New Byte() {3, 5}, rom.Skip(ChipAdr).Take(2).ToArray())
        f.Close()
    End Sub

    <Fact>
    Sub CheckpointMovesOnToTheNextSegmentStartAndIsSaved()
        Dim path As String = MakeRom()
        Dim f As Form1 = OpenForm1(path)
        Assert.Equal(4, f.Cnt2.Value)
        ' Screen 5 is inside the segment 4 5, so the checkpoint goes on to 6, the next start.
        f.Cnt2.Value = 5
        Assert.Equal(6, f.Cnt2.Value)
        f.M_F_OverWrite.PerformClick()
        Dim rom As Byte() = IO.File.ReadAllBytes(path)
        ' The checkpoint pair at &H3B16 changes from MakeRom's 2 5 to 2 8.
        Assert.Equal(New Byte() {2, 8}, rom.Skip(&H3B16).Take(2).ToArray())
        ' Back and front table entries for screen 8: &H8520 + 7 * &H40 and &H8520 + 9 * &H40.
        Assert.Equal(New Byte() {&H86, &HE0, &H87, &H60}, New Byte() {rom(&H3B29), rom(&H3B2F), rom(&H3B35), rom(&H3B3B)})
        ' Enemy and item tables: the first entries at or past screen 8.
        Assert.Equal(New Byte() {5, 4}, New Byte() {rom(&H3B1D), rom(&H3B23)})
        f.Close()
    End Sub

    <Fact>
    Sub WheelZoomsAndRightClickResets()
        Dim f As Form1 = OpenForm1(MakeRom())
        Invoke(f, "Form1_MouseWheel", f, Mouse(MouseButtons.None, 0, 0, 120))
        Invoke(f, "Form1_MouseWheel", f, Mouse(MouseButtons.None, 0, 0, 120))
        ' Each wheel notch up adds one to both sides, so labels go from 17 by 16 to 19 by 18. A
        ' right click on the panel restores 17 by 16.
        Assert.Equal(New Drawing.Size(19, 18), f.Pn_Scroll.Controls(0).Size)
        Invoke(f, "Pn_Scroll_MouseDown", f.Pn_Scroll, Mouse(MouseButtons.Right, 5, 5))
        Assert.Equal(New Drawing.Size(17, 16), f.Pn_Scroll.Controls(0).Size)
        ' Zooming out stops at a height of 1, and the labels it replaces are disposed.
        Dim old As Control = f.Pn_Scroll.Controls(0)
        For n As Integer = 1 To 20
            Invoke(f, "Form1_MouseWheel", f, Mouse(MouseButtons.None, 0, 0, -120))
        Next
        Assert.Equal(New Drawing.Size(2, 1), f.Pn_Scroll.Controls(0).Size)
        Assert.True(old.IsDisposed)
        f.Close()
    End Sub

    <Fact>
    Sub OpeningAnotherFileShowsItsOwnChips()
        Dim f As Form1 = OpenForm1(MakeRom())
        f.romOpen.FileName = MakeRom(6)
        Modal(Of Form)(Sub() f.M_F_Open.PerformClick(), Sub(d) d.AcceptButton.PerformClick())
        Assert.Equal(6, f.Cm_Chip1.SelectedIndex)
        ' buf is read through the class rather than the instance, and after the second open it
        ' holds the new image, whose ChipAdr byte is 6.
        Assert.Equal(6, Form1.buf(ChipAdr))
        f.Close()
    End Sub
End Class
