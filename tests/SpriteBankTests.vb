''' <summary>
''' Tests sprite bank mode in two places. One is the enemy list Form1 shows for a segment's set. The
''' other is the SpriteBankSetting dialog opened by 設定, which lists enemies and adds, clears and
''' recolours the six tile words of a set. Words reads set n back from the shared buffer as six
''' big-endian 16-bit values at SpriteSetAdr + n * &amp;H12. This matches MakeRom's 18 bytes per
''' set: six words followed by two palette triples. The tests check that OK writes into that buffer
''' and that Cancel leaves it as it was.
''' </summary>
Public Class SpriteBankTests
    Private Shared Function Words(ByVal setNumber As Integer) As UInt16()
        Dim a As Integer = SpriteBankSetting.SpriteSetAdr + setNumber * &H12
        ' The high byte comes first. MakeRom's set 1, slot 2 holds bytes 2 and 2, which read as
        ' &H202.
        Return Enumerable.Range(0, 6).Select(Function(j) CUShort(Form1.buf(a + j * 2) * &H100 + Form1.buf(a + j * 2 + 1))).ToArray()
    End Function

    Private Shared Function Names(ByVal items As ListView.ListViewItemCollection) As String()
        Return items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
    End Function

    ''' <summary>Turns on sprite bank mode and runs act on the dialog that 設定 opens.</summary>
    Private Shared Sub Dialog(ByVal f As Form1, ByVal act As Action(Of SpriteBankSetting))
        f.RB_IsSprite.Checked = True
        ' Modal takes its form type from act, so it waits for a SpriteBankSetting.
        Modal(Sub() f.Btn_Setting.PerformClick(), act)
    End Sub

    <Fact>
    Sub ASegmentsSetListsTheEnemiesItHolds()
        Dim f As Form1 = OpenForm1(MakeRom())
        f.RB_IsSprite.Checked = True
        Invoke(f, "labelGroup_MouseDown", f.Pn_Scroll.Controls(4), Mouse(MouseButtons.Left, 1, 1))
        ' &H12 is the second entry of MakeRom's sprite index list, which is one set of &H12 bytes
        ' past set 0.
        Assert.Equal(&H12, f.num_SprBankSet.Value)
        Assert.Equal({"リフト", "落下ブロック", "レーザー", "バットン", "ロビット", "フレンダー"}, Names(f.Lst_En.Items))
        Assert.Equal(6, f.Lst_En.Items(0).ImageIndex)
        f.Close()
    End Sub

    <Fact>
    Sub SortListsAllEnemiesOrOneCategory()
        Dim f As Form1 = OpenForm1(MakeRom())
        Dialog(f, Sub(s)
                  ' 48 items, the same count as the enemy records E00 to E2F.
                  Assert.Equal(48, s.LstView_Spr.Items.Count)
                  s.Cmb_SortEn.SelectedIndex = 7
                  ' Category 7 narrows the list to the eight bosses.
                  Assert.Equal({"ヒートマン", "エアーマン", "ウッドマン", "バブルマン", "クイックマン", "フラッシュマン", "メタルマン", "クラッシュマン"}, Names(s.LstView_Spr.Items))
                  s.Cmb_SortEn.SelectedIndex = 5
                  Assert.All(Names(s.LstView_Spr.Items), Sub(n) Assert.Contains(n, {"リフト", "落下ブロック", "レーザー", "壊せるブロック", "トゲプレス", "消えるブロック", "溶解液", "水しぶき"}))
                  s.Cancel_Button.PerformClick()
              End Sub)
        f.Close()
    End Sub

    <Fact>
    Sub AddEvictsTheOwnerOfAnotherWordAndOkSavesTheSets()
        Dim path As String = MakeRom()
        Dim f As Form1 = OpenForm1(path)
        Dialog(f, Sub(s)
                  ' Set 0's words 100 to 105 in hex, then its two palette triples, exactly as
                  ' MakeRom wrote them.
                  Assert.Equal("100 101 102 103 104 105 [ 0F 16 30  0F 21 11 ]", s.TxT_Spr_Bin.Text)
                  s.LstView_Spr.Items(6).Selected = True
                  ' Item 6 is リフト, whose word &H200 is already set 1's first word. Adding it puts
                  ' &H200 into set 0's first slot in place of &H100.
                  s.Btn_AddEn.PerformClick()
                  Assert.Equal("200 : リフト", s.ToolTip.GetToolTip(s.Pic_EnPatten.Controls(0)))
                  s.OK_Button.PerformClick()
              End Sub)
        Assert.Equal(New UInt16() {&H200, &H101, &H102, &H103, &H104, &H105}, Words(0))
        Assert.Equal(New UInt16() {&H200, &H201, &H202, &H203, &H204, &H205}, Words(1))
        f.M_F_OverWrite.PerformClick()
        ' Saved big-endian, &H200 is 2 0 and &H101 is 1 1.
        Assert.Equal(New Byte() {2, 0, 1, 1}, IO.File.ReadAllBytes(path).Skip(&H3470).Take(4).ToArray())
        f.Close()
    End Sub

    <Fact>
    Sub AddWithoutSelectionDoesNothingClearEmptiesAndCancelKeepsTheImage()
        Dim f As Form1 = OpenForm1(MakeRom())
        Dialog(f, Sub(s)
                  s.Sel_Index.SelectedIndex = 2
                  ' Set 2 is selected but no list item is, so Add leaves the words as MakeRom
                  ' wrote them.
                  s.Btn_AddEn.PerformClick()
                  Assert.Equal("300 301 302 303 304 305 [ 0F 16 30  0F 21 11 ]", s.TxT_Spr_Bin.Text)
                  s.Btn_DelEn.PerformClick()
                  ' Clear sets all six words to 0 but keeps both palette triples.
                  Assert.Equal("0 0 0 0 0 0 [ 0F 16 30  0F 21 11 ]", s.TxT_Spr_Bin.Text)
                  s.Cancel_Button.PerformClick()
              End Sub)
        ' Cancel leaves set 2 in the buffer as MakeRom wrote it.
        Assert.Equal(New UInt16() {&H300, &H301, &H302, &H303, &H304, &H305}, Words(2))
        f.Close()
    End Sub

    <Fact>
    Sub PaletteButtonTakesTheClickedColourRightClickCancelsAndReopeningShowsTheImage()
        Dim f As Form1 = OpenForm1(MakeRom())
        Dialog(f, Sub(s)
                  Modal(Sub() s.Pal21.PerformClick(), Sub(p As SelectPalette) PickColour(p, &H2A))
                  ' A right click in the chooser closes it without a colour, so Pal22 keeps its
                  ' 21.
                  Modal(Sub() s.Pal22.PerformClick(), Sub(p As SelectPalette) Invoke(p, "Tb_MouseUp", p.Tb, Mouse(MouseButtons.Right, 1, 1)))
                  Assert.Equal("100 101 102 103 104 105 [ 0F 16 30  2A 21 11 ]", s.TxT_Spr_Bin.Text)
                  Assert.Equal(NesColour(&H2A), s.Pal21.BackColor)
                  s.Cancel_Button.PerformClick()
              End Sub)
        Dialog(f, Sub(s)
                  ' Reopening shows &HF again, because the cancelled edit never reached the
                  ' buffer.
                  Assert.Equal(NesColour(&HF), s.Pal21.BackColor)
                  Modal(Sub() s.Pal21.PerformClick(), Sub(p As SelectPalette) PickColour(p, &H2A))
                  s.OK_Button.PerformClick()
              End Sub)
        ' SpriteSetAdr + &HF is the first byte of set 0's second triple, the one Pal21 edits.
        Assert.Equal(&H2A, Form1.buf(SpriteBankSetting.SpriteSetAdr + &HF))
        f.Close()
    End Sub

    <Fact>
    Sub PaletteCombosApplyAnEnemysPalette()
        Dim f As Form1 = OpenForm1(MakeRom())
        Dialog(f, Sub(s)
                  Assert.Equal({"エビ", "カニ", "カエル"}, s.Cm_Pal1.Items.Cast(Of String).ToArray())
                  Assert.Equal({"M-445", "ヤドカリ", "アンコウ"}, s.Cm_Pal2.Items.Cast(Of String).ToArray())
                  s.Cm_Pal1.SelectedIndex = 1
                  s.Cm_Pal2.SelectedIndex = 2
                  ' Choosing カニ and アンコウ replaces each whole triple, giving 0F 12 30 and 0F 15 30,
                  ' and the buttons take the new colours.
                  Assert.Equal("100 101 102 103 104 105 [ 0F 12 30  0F 15 30 ]", s.TxT_Spr_Bin.Text)
                  Assert.Equal(NesColour(&H12), s.Pal12.BackColor)
                  s.OK_Button.PerformClick()
              End Sub)
        ' OK writes both triples into the six palette bytes that start at SpriteSetAdr + &HC.
        Assert.Equal(New Byte() {&HF, &H12, &H30, &HF, &H15, &H30}, Form1.buf.Skip(SpriteBankSetting.SpriteSetAdr + &HC).Take(6).ToArray())
        f.Close()
    End Sub
End Class
