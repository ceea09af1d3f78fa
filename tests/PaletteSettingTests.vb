''' <summary>
''' Exercises the stage palette dialog opened from Form1. One test edits colours by copy and paste
''' with the mouse and through the SelectPalette chooser, then saves with OK. The other runs the
''' animation preview and then cancels. WaitFor keeps pumping window messages so the dialog's timed
''' updates can run while the test waits.
''' </summary>
Public Class PaletteSettingTests
    Private Shared Function WaitFor(ByVal cond As Func(Of Boolean)) As Boolean
        Dim sw As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
        ' Polls every 5 ms for up to 3 seconds, handling window messages each time. The condition
        ' is checked once more at the end, so a success on the last pass still counts.
        Do Until cond() OrElse sw.ElapsedMilliseconds > 3000
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
        Return cond()
    End Function

    <Fact>
    Sub EditsByPasteAndByChooserAndOkWritesTheStagePalette()
        Dim path As String = MakeRom()
        Dim f As Form1 = OpenForm1(path)
        Modal(Of PaletteSetting)(Sub() f.Btn_StgPal.PerformClick(),
              Sub(p)
                  Dim row As Control.ControlCollection = p.P_nowPal.Controls
                  Assert.Equal(NesColour(5), row(1).BackColor)
                  ' MakeRom fills &H3E12 onward with (i * 5 + s) Mod &H40, so stage 0's row is 00
                  ' 05 0A 0F. Right-clicking label 3 takes &HF, and left-clicking label 1 puts it
                  ' there.
                  Invoke(p, "lbl_MouseUp", row(3), Mouse(MouseButtons.Right, 1, 1))
                  Invoke(p, "lbl_MouseUp", row(1), Mouse(MouseButtons.Left, 1, 1))
                  Assert.Equal(NesColour(&HF), row(1).BackColor)
                  p.Cm_EditMode.SelectedIndex = 1
                  ' Edit mode 1 opens the chooser on a left click instead of pasting.
                  Modal(Sub() Invoke(p, "lbl_MouseUp", row(2), Mouse(MouseButtons.Left, 1, 1)), Sub(s As SelectPalette) PickColour(s, &H2A))
                  Assert.Equal(NesColour(&H2A), row(2).BackColor)
                  p.OK_Button.PerformClick()
              End Sub)
        f.M_F_OverWrite.PerformClick()
        ' The bytes 2 and 8 at &H3E10 are unchanged, followed by the edited row 00 0F 2A 0F.
        Assert.Equal(New Byte() {2, 8, 0, &HF, &H2A, &HF}, IO.File.ReadAllBytes(path).Skip(&H3E10).Take(6).ToArray())
        f.Close()
    End Sub

    <Fact>
    Sub AnimationPreviewPaintsTheAnimationPalettesOverTheFirstRowAndCancelKeepsTheImage()
        Dim f As Form1 = OpenForm1(MakeRom())
        Modal(Of PaletteSetting)(Sub() f.Btn_StgPal.PerformClick(),
              Sub(p)
                  Dim label1 As Control = p.P_nowPal.Controls(1)
                  p.Chk_IsAnimate.Checked = True
                  ' Colour 1 of animation palettes 1 and 2 are &H25 and &H35.
                  Assert.True(WaitFor(Function() label1.BackColor = NesColour(&H25)))
                  Assert.True(WaitFor(Function() label1.BackColor = NesColour(&H35)))
                  p.Chk_IsAnimate.Checked = False
                  ' Unchecking the preview puts the row's own colour back on label 1.
                  Assert.Equal(NesColour(5), p.P_nowPal.Controls(1).BackColor)
                  Modal(Sub() Invoke(p, "lbl_MouseUp", p.P_nowPal.Controls(1), Mouse(MouseButtons.Left, 1, 1)), Sub(s As SelectPalette) PickColour(s, &H2A))
                  p.Cancel_Button.PerformClick()
              End Sub)
        ' After Cancel, the shared buffer still holds the original 5 even though the chooser
        ' picked &H2A.
        Assert.Equal(5, Form1.buf(PaletteSetting.PaletteAdr + 3))
        f.Close()
    End Sub
End Class
