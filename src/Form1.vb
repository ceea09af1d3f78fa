''' <summary>
''' Loads a whole ROM file into the shared byte array buf and edits one selected stage's data in
''' that copy: the scroll layout, three continue points, shutter and boss screens, chip attributes,
''' palettes and sprite bank indexes. StgselSelectedIndexChanged has to run first, because it sets
''' the stage addresses that every other routine reads. ScrLoad decodes the scroll bytes into a
''' strip of labels whose Tag marks how each run ends. The mouse handlers move and retag those
''' labels, ScrTagLoad lays them out again from their tags, and Scr_Bin_Out encodes the tags back
''' into buf. CPLabelPaint colors the labels from the continue, shutter and boss bytes and refreshes
''' the numeric controls. Changes stay in buf until the overwrite menu writes each range back to the
''' file at the same offset it has in buf.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' ScrLoad and both chip combo handlers do nothing while this is False, so combo resets made
    ''' while a file is loading cannot overwrite bytes in buf.
    ''' </summary>
    Private IsInitialized As Boolean = False 'フォームは初期化されたかフラグ Form_Loadで立ち上がる 
    Private currentPath As String '開いてるパス
    Private readSize As Integer '読み込んでるファイルの長さ
    ''' <summary>
    ''' Holds the file byte for byte, so a file offset and a buf index are always the same number.
    ''' Being Shared, it is reached as Form1.buf without an instance.
    ''' </summary>
    Public Shared buf() As Byte 'ROMナマ保存
    ''' <summary>
    ''' Also serves as the byte counter while the file is read. After a stage is selected it holds
    ''' that stage's ScrollIndex address; Scr_Bin_Out moves it during encoding and restores it
    ''' before returning.
    ''' </summary>
    Public ScrAdr As Integer 'スクロールセットのプレイエリアアドレス
    ''' <summary>
    ''' The byte at this address is the base screen number. The next two bytes store the second and
    ''' third continue screens as base plus their Cnt2 and Cnt3 offsets.
    ''' </summary>
    Public CntScreenAdr As Integer 'コンティニューポイント開始アドレス
    ''' <summary>
    ''' Set from a label's Name, which ScrLoad fills with the run index, so it is the offset of the
    ''' selected run within the sprite bank index list.
    ''' </summary>
    Public lblScrIndex As Byte = 0 'プレイエリアセットのインデックスカウント用 アドレス開始位置は別にスタティックになってるので追加分がこの数字。ラベル動かしたときに取得する。
    ''' <summary>
    ''' Keeps the last accepted Cnt2 and Cnt3 values. Cnt_ValueChanged indexes it by the sender's
    ''' Tag, and CPLabelPaint refills it.
    ''' </summary>
    Private number(1) As Integer 'シャッターは常に有効でもないし、カウントとコンティニューのIndexを登録する
    Private DoDraw As Boolean = False
    ''' <summary>
    ''' ScrLoad adds labels in screen order, so a label's position in this list equals the hex
    ''' number in its Text.
    ''' </summary>
    Private WithEvents labelGroup As New ArrayList '描画クラスの格納用
    ''' <summary>
    ''' プレイエリアのラベルのデフォルト幅を「１７」
    ''' </summary>
    ''' <remarks></remarks>
    Dim XSIZE As Byte = 17
    ''' <summary>
    ''' プレイエリアのラベルのデフォルト高さを「１６」
    ''' </summary>
    ''' <remarks></remarks>
    Dim YSIZE As Byte = 16
    ''' <summary>
    ''' プレイエリアのラベルのデフォルトフォントサイズを「９」
    ''' </summary>
    ''' <remarks></remarks>
    Dim foSIZE As Byte = 9
    ''' <summary>
    ''' Hold cursor-to-label offsets captured at mouse down. In mode 0 they are indexed by list
    ''' position; in mode 1 by screen number minus the grabbed label's number.
    ''' </summary>
    Private pX(), pY() As Integer 'オフセット
    ''' <summary>
    ''' Scr_Bin_Out sets this to the number of bytes at bank + &amp;H3410 before the first byte with
    ''' no flag bits. SetContinuePoint adds it for stages above 7 and then clears it, so Scr_Bin_Out
    ''' must run before each SetContinuePoint call.
    ''' </summary>
    Private Outlen As Byte = 0 'コンティニューポイント用 Scr_Bin_Outメソッド引数
    ''' <summary>
    ''' labelGroup_MouseDown sets 1 in scroll mode and 2 in sprite mode. Any mouse down on the panel
    ''' resets it to 0. Pn_Scroll_MouseUp merges runs only in state 1.
    ''' </summary>
    Private lblMoveMode As Byte = 0 'ラベルの移動状態 状態0=全体を移動中 状態1=中間点を移動中 状態2=終端点を移動中 状態3=終端点をドロップした状態
    ''' <summary>
    ''' スプライトバンクセットのアドレスをテキストボックスに表示するメソッド
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SpriteIndex_Txt_Out()
        ' Hex gives no leading zero, so a byte of 5 shows as "5".
        Dim i As Integer = 0
        Dim Txt As String = ""
        Do
            Txt += Hex(buf(SpriteBankSetting.SpriteIndexAdr + i)) + " "
            i += 1
        Loop Until (buf(ScrAdr + i - 1) = 0 OrElse buf(ScrAdr + i - 1) = 255)
        Txt_Spr.Text = Txt
    End Sub
    ''' <summary>
    ''' スプライトバンクセット設定ファイルへの書き込み関数
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sprite_Write()
        ' The file is opened for writing without truncation, and each byte is sought to its own
        ' buf offset, so only these ranges change: 256 bytes (0 to 255) of the sprite set, then 33
        ' bytes (0 to &H20) of the sprite index list.
        Dim fileStream As New System.IO.FileStream(currentPath, IO.FileMode.Open, IO.FileAccess.Write, IO.FileShare.ReadWrite)
        Dim i As Integer = 0
        Do
            fileStream.Seek(SpriteBankSetting.SpriteSetAdr + i, IO.SeekOrigin.Begin)
            fileStream.WriteByte(buf(SpriteBankSetting.SpriteSetAdr + i))
            i += 1
        Loop Until i > 255
        i = 0
        Do
            fileStream.Seek(SpriteBankSetting.SpriteIndexAdr + i, IO.SeekOrigin.Begin)
            fileStream.WriteByte(buf(SpriteBankSetting.SpriteIndexAdr + i))
            i += 1
        Loop Until i > &H20
        fileStream.Dispose()
    End Sub
    ''' <summary>
    ''' ステージパレット設定ファイルへの書き込み関数
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Stg_Palette_Write()
        ' Writes the 98 palette bytes (0 to 97) from PaletteSetting.PaletteAdr back to the same
        ' offsets in the file.
        Dim fileStream As New System.IO.FileStream(currentPath, IO.FileMode.Open, IO.FileAccess.Write, IO.FileShare.ReadWrite)
        Dim i As Integer = 0
        Do
            fileStream.Seek(PaletteSetting.PaletteAdr + i, IO.SeekOrigin.Begin)
            fileStream.WriteByte(buf(PaletteSetting.PaletteAdr + i))
            i += 1
        Loop Until i > 97
        fileStream.Dispose()
    End Sub
    ''' <summary>
    ''' フォームロード イベントハンドラー
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Cancelling this first dialog ends the application, since the editor reads buf
        ' throughout.
        romOpen.Filter = "Rockman2 ROM|*.nes"
        If romOpen.ShowDialog() = Windows.Forms.DialogResult.OK Then
            currentPath = romOpen.FileName
            Dim fileStream As New System.IO.FileStream(currentPath, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite)

            ' ReDim takes an upper bound, so buf gets exactly one element per file byte.
            ReDim buf(fileStream.Length - 1)
            ScrAdr = 0
            While ScrAdr <= fileStream.Length - 1
                buf(ScrAdr) = fileStream.ReadByte
                ScrAdr += 1
            End While

            ' The combos are reset while IsInitialized is still False, so their handlers return
            ' before writing index 0 into buf.
            Cm_Chip1.SelectedIndex = 0
            Cm_Chip2.SelectedIndex = 0
            ' Set before the stage is chosen, because ScrLoad, which the stage change calls,
            ' returns at once while this is False.
            IsInitialized = True
            stgsel.SelectedIndex = 0

            ' Called directly to enable the scroll or sprite control group for the current radio
            ' state and to draw the labels.
            RB_IsScroll_CheckedChanged(Nothing, Nothing)

            fileStream.Dispose()
        Else
            End
        End If
    End Sub
    ''' <summary>
    ''' フォームリサイズ イベントハンドラー
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub Tab_Stg_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tab_Stg.Resize

        ' Resize events can arrive before any file is loaded, when there are no stage addresses or
        ' labels yet.
        If IsInitialized Then
            '但し、初期化できた時のみリサイズイベントとする
            '↓写真出力
            StgselSelectedIndexChanged(Nothing, Nothing)
            ' The scroll panel keeps its height and tracks the form width, less 260 pixels.
            Pn_Scroll.Size = New Size(Me.Width - 260, Pn_Scroll.Height)
        End If

    End Sub

    ''' <summary>
    ''' ステージパレット設定ボタン イベントハンドラー
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub Btn_StgPal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_StgPal.Click
        ' Modal dialog. The stage's palette address was stored in PaletteSetting.PaletteAdr when
        ' the stage was selected.
        Dim dia As New PaletteSetting
        dia.ShowDialog()
        dia.Dispose()
    End Sub

    ''' <summary>
    ''' MIDIテストメニュー イベントハンドラー
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub M_F_Midi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_F_Midi.Click
        Dim dia As New Form2
        dia.ShowDialog()
        dia.Dispose()
    End Sub

    ''' <summary>
    ''' 上書き保存メニュー イベントハンドラー
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub M_F_OverWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_F_OverWrite.Click
        ' The body runs twice, with l at 0 and then 1. The second pass encodes and writes again
        ' from the labels that ScrLoad rebuilt at the end of the first pass.
        Dim l As Byte = 0
        Do '2回ループを許す

            ' Must come before SetContinuePoint, which reads the Outlen value that Scr_Bin_Out
            ' sets.
            Scr_Bin_Out(True) 'スクロールデータの書き込み
            SetContinuePoint(True) 'コンティニューポイントの書き込み
            Sprite_Write()
            Stg_Palette_Write()

            'その他パラメータ書き込み
            Dim fileStream As New System.IO.FileStream(currentPath, IO.FileMode.Open, IO.FileAccess.Write, IO.FileShare.ReadWrite)
            ' Fourteen passes write two chip bytes per stage (248916 + i*2 and the next byte) and
            ' one byte per stage at 233557 + i. The three offsets that use SelectedIndex refer
            ' only to the selected stage, so they rewrite the same byte on every pass.
            For i As Integer = 0 To 13
                fileStream.Seek(248916 + i * 2, IO.SeekOrigin.Begin)
                fileStream.WriteByte(buf(248916 + i * 2))
                fileStream.Seek(248917 + i * 2, IO.SeekOrigin.Begin)
                fileStream.WriteByte(buf(248917 + i * 2))
                fileStream.Seek(233557 + i, IO.SeekOrigin.Begin)
                fileStream.WriteByte(buf(233557 + i))
                fileStream.Seek(233571 + stgsel.SelectedIndex, IO.SeekOrigin.Begin)
                fileStream.WriteByte(buf(233571 + stgsel.SelectedIndex))
                '↓シャッター開始
                fileStream.Seek(233585 + stgsel.SelectedIndex, IO.SeekOrigin.Begin)
                fileStream.WriteByte(buf(233585 + stgsel.SelectedIndex))
                '↓ボス
                fileStream.Seek(233599 + stgsel.SelectedIndex, IO.SeekOrigin.Begin)
                fileStream.WriteByte(buf(233599 + stgsel.SelectedIndex))
            Next
            fileStream.Dispose()

            '再ロード
            ScrLoad(ScrAdr, 0)

            l += 1
        Loop Until l > 1
    End Sub
    ''' <summary>
    ''' ROMファイル開くメニュー イベントハンドラー
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub M_F_OpenClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_F_Open.Click
        ' Cancelling keeps the current file and buf unchanged.
        If romOpen.ShowDialog() = Windows.Forms.DialogResult.OK Then
            currentPath = romOpen.FileName
            Dim fileStream As New System.IO.FileStream(currentPath, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite)

            ' Same read as in Form1_Load: buf is sized to the file and filled one byte at a time.
            ReDim buf(fileStream.Length - 1)
            ScrAdr = 0
            While ScrAdr <= fileStream.Length - 1
                buf(ScrAdr) = fileStream.ReadByte
                ScrAdr += 1
            End While

            ' As in Form1_Load, the combos are reset with IsInitialized False, so the new file's
            ' chip bytes in buf stay as read.
            IsInitialized = False
            Cm_Chip1.SelectedIndex = 0
            Cm_Chip2.SelectedIndex = 0
            IsInitialized = True

            ' Setting the index raises SelectedIndexChanged only if the index changes. The
            ' explicit call below makes sure the newly read file is shown even when stage 0 was
            ' already selected.
            stgsel.SelectedIndex = 0
            StgselSelectedIndexChanged(Nothing, Nothing)

            fileStream.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' ステージセレクトコンボボックス イベントハンドラー
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub StgselSelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stgsel.SelectedIndexChanged
        ' Each address comes from NES.SetAddress for the selected stage and one ROMAdr kind. They
        ' go into this form's fields and into fields of SpriteBankSetting and PaletteSetting,
        ' where later routines read them.
        ScrAdr = NES.SetAddress(stgsel.SelectedIndex, NES.ROMAdr.ScrollIndex) 'ADR_底辺はカウントを入れない
        CntScreenAdr = NES.SetAddress(stgsel.SelectedIndex, NES.ROMAdr.ContinueScreen)
        SpriteBankSetting.SpriteIndexAdr = NES.SetAddress(stgsel.SelectedIndex, NES.ROMAdr.SpriteBankIndex)
        SpriteBankSetting.SpriteSetAdr = NES.SetAddress(stgsel.SelectedIndex, NES.ROMAdr.SpriteSet)
        PaletteSetting.PaletteAdr = NES.SetAddress(stgsel.SelectedIndex, NES.ROMAdr.PaletteSet)
        PaletteSetting.PaletteAnimAdr = NES.SetAddress(stgsel.SelectedIndex, NES.ROMAdr.PaletteAnim)
        ' n = 1 resets the label layout to x = 4 at the panel's middle height instead of keeping
        ' the previous strip position.
        ScrLoad(ScrAdr, 1) 'スクロール読込関数

        SpriteIndex_Txt_Out()

        ' There are two chip bytes per stage; stage 3 uses 248922 and 248923. IsInitialized is
        ' True here, so the combo handlers store the same values straight back.
        Cm_Chip1.SelectedIndex = buf(248916 + stgsel.SelectedIndex * 2)
        Cm_Chip2.SelectedIndex = buf(248917 + stgsel.SelectedIndex * 2)

        Me.PerformLayout()

    End Sub

    ''' <summary>
    ''' 描画エリアのマウスムーブ イベントハンドラー
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub Pn_Scroll_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pn_Scroll.MouseMove
        ' Drags happen only with the left button held. The panel and every label route their
        ' MouseMove here.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Pn_Scroll.SuspendLayout()
            Dim i As Short = 0
            Select Case lblMoveMode
                ' The whole strip follows the cursor, using the offsets taken in
                ' Pn_Scroll_MouseDown, so spacing between labels is kept.
                Case 0 'パネル全体
                    For Each lbl As Label In labelGroup
                        lbl.Location = New Point(e.Location.X + pX(i), e.Location.Y + pY(i))
                        i += 1
                    Next
                Case 1 '中間点
                    ' The sender is the grabbed label, so the cursor is turned into a screen
                    ' point. The offsets in pX and pY were taken against a screen point as well,
                    ' so the screen origin cancels out.
                    If RB_IsScroll.Checked Then
                        Dim pt As New Point
                        pt = DirectCast(sender, Label).PointToScreen(e.Location)
                        i = -1
                        For Each lbl As Label In labelGroup
                            ' Only labels marked CadetBlue by labelGroup_MouseDown move; these are
                            ' the grabbed label and every label after it.
                            If lbl.BackColor <> Color.CadetBlue Then Continue For
                            ' i takes the first moving label's number, so pX and pY are indexed
                            ' from 0. It starts at -1, because that number can be 0.
                            If i = -1 Then
                                'シェンダの値を取得！これがpX・pYの基準点（+1）になる計算頭に入れなければ+の値を移動したラベルの背景色を保持しておく方法はない
                                i = Convert.ToInt16(lbl.Text, 16) '次の片付けにより不要かも
                            End If
                            ' The offset index is the screen number minus the first moving label's
                            ' number. If label 5 was grabbed, label 5 uses pX(0) and label 7 uses
                            ' pX(2).
                            lbl.Location = New Point(pt.X + pX(Convert.ToInt32(lbl.Text, 16) - i), pt.Y + pY(Convert.ToInt32(lbl.Text, 16) - i))
                        Next
                    End If
                ' In sprite mode nothing is moved.
                Case 2 'スプライトバンク
            End Select
            ' False skips an immediate layout pass; the locations set above are final.
            Pn_Scroll.ResumeLayout(False)
        End If
    End Sub

    ''' <summary>
    ''' 描画エリアのマウスダウン イベントハンドラー
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    ''' <remarks>
    ''' シェンダラベルの座標とカーソルのオフセットを取得</remarks>
    Private Sub Pn_Scroll_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pn_Scroll.MouseDown
        ' Whichever button is pressed, the move mode returns to 0 at the end.
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                'ラベル移動座標とオフセット取得
                Dim p As Point = e.Location
                Dim i As Short = 0
                ' Each array gets one slot per label, plus one spare slot from ReDim's upper-bound
                ' rule.
                ReDim pX(labelGroup.Count), pY(labelGroup.Count)
                For Each lbl As Label In labelGroup
                    pX(i) = lbl.Location.X - p.X
                    pY(i) = lbl.Location.Y - p.Y
                    i += 1
                Next
            ' A right click restores the default zoom and rebuilds the strip at its start
            ' position.
            Case Windows.Forms.MouseButtons.Right
                'フォントサイズ、ラベルサイズを戻す
                XSIZE = 17
                YSIZE = 16
                foSIZE = 9

                ScrLoad(ScrAdr, 1)

        End Select
        lblMoveMode = 0
    End Sub

    ''' <summary>
    ''' フォームマウスホイール イベントハンドラー
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub Form1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
        ' XSIZE and YSIZE change together, so XSIZE stays one more than YSIZE, as in the 17 by 16
        ' defaults.
        Select Case e.Delta
            Case Is < 0
                ' Zooming out stops at a label height of 1; below that the byte sizes would
                ' overflow.
                If YSIZE = 1 Then Exit Sub
                XSIZE -= 1 'プレイエリアの幅縮小
                YSIZE -= 1
            Case Is > 0
                XSIZE += 1 'プレイエリアの幅拡大
                YSIZE += 1
        End Select

        ' The font size follows the label height; a YSIZE of 21, for example, selects 10.
        Select Case YSIZE
            Case Is < 12
                foSIZE = 4
            Case 12 To 15
                foSIZE = 6
            Case 16 To 19
                foSIZE = 9
            Case 20 To 22
                foSIZE = 10
            Case 23 To 25
                foSIZE = 11
            Case 26 To 28
                foSIZE = 12
            Case Is > 28
                foSIZE = 14
        End Select

        ' Rebuilds the labels at the new size while keeping the strip where it was.
        ScrLoad(ScrAdr, 0)
    End Sub
    ''' <summary>
    ''' グローバルMouseDownイベント
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub labelGroup_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Wired to every label by ScrLoad, not through Handles.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' In scroll mode the grabbed label and every later one are marked CadetBlue, and their
            ' offsets to the cursor are saved for Pn_Scroll_MouseMove.
            If RB_IsScroll.Checked Then
                Dim p As Point
                p = DirectCast(sender, Label).PointToScreen(e.Location)
                Dim i As Short = 0
                For Each lbl As Label In labelGroup
                    If lbl.Text = DirectCast(sender, Label).Text Then
                        ' The labels are in screen order, so this resize happens before any later
                        ' label is stored. With 20 labels and label 0C grabbed, indexes 0 to 7
                        ' cover labels 12 to 19.
                        ReDim pX(labelGroup.Count - Convert.ToInt32(lbl.Text, 16) - 1), pY(labelGroup.Count - Convert.ToInt32(lbl.Text, 16) - 1)
                    End If
                    If Convert.ToInt32(lbl.Text, 16) >= Convert.ToInt32(DirectCast(sender, Label).Text, 16) Then
                        lbl.BackColor = Color.CadetBlue
                        pX(Convert.ToInt32(lbl.Text, 16) - Convert.ToInt32(DirectCast(sender, Label).Text, 16)) = lbl.Location.X - p.X
                        pY(Convert.ToInt32(lbl.Text, 16) - Convert.ToInt32(DirectCast(sender, Label).Text, 16)) = lbl.Location.Y - p.Y
                    End If
                Next
                lblMoveMode = 1
            Else
                ' In sprite mode every label of the clicked run, meaning those sharing its Name,
                ' turns Olive and the rest turn black.
                For Each lbl As Label In labelGroup
                    lbl.BackColor = Color.Black
                    If lbl.Name = DirectCast(sender, Label).Name Then
                        lbl.BackColor = Color.Olive
                    End If
                Next
                ' The Name string is converted to Byte; it holds the run index.
                lblScrIndex = DirectCast(sender, Label).Name
                lblMoveMode = 2
                ' Shows that run's sprite bank byte. A changed value raises
                ' num_SprBankSet_ValueChanged, which writes the same byte back and lists the
                ' matching enemies.
                num_SprBankSet.Value = buf(SpriteBankSetting.SpriteIndexAdr + lblScrIndex)
                SpriteIndex_Txt_Out()
            End If
        End If
    End Sub

    ''' <summary>
    ''' 描画エリアのマウスアップ イベントハンドラー
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub Pn_Scroll_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pn_Scroll.MouseUp
        ' Only a drag that started on a label in scroll mode ends in a merge.
        If lblMoveMode = 1 AndAlso TypeOf (sender) Is Label Then 'ラベル以外結合は行われない
            ' The label before the dropped one is retagged, since a tag describes how the run
            ' continues after its label; label 0 retags itself.
            Dim lblTagnumber As Byte = Convert.ToByte(CType(sender, Label).Text, 16)
            If lblTagnumber <> 0 Then
                lblTagnumber -= 1
            End If
            ' Y grows downward. With YSIZE 16, a previous label at Y 100 and a dropped label at Y
            ' 70 gives 100 > 86, so Tag 1 (next run goes up). Tag 2 means the next run is more
            ' than one height lower. Tag 3 means the same row with a gap wider than XSIZE. Nothing
            ' means the labels simply continue.
            Select Case CType(labelGroup(lblTagnumber), Label).Location.Y
                Case Is > CType(labelGroup(lblTagnumber + 1), Label).Location.Y + YSIZE
                    CType(labelGroup(lblTagnumber), Label).Tag = CByte(1)
                Case Is < CType(labelGroup(lblTagnumber + 1), Label).Location.Y - YSIZE
                    CType(labelGroup(lblTagnumber), Label).Tag = CByte(2)
                Case Else
                    If CType(labelGroup(lblTagnumber), Label).Location.X + XSIZE < CType(labelGroup(lblTagnumber + 1), Label).Location.X Then
                        CType(labelGroup(lblTagnumber), Label).Tag = CByte(3)
                    Else
                        CType(labelGroup(lblTagnumber), Label).Tag = Nothing
                    End If
            End Select
            '結合
            ScrTagLoad(ScrAdr)
        End If
    End Sub

    ''' <summary>
    ''' スクロールカウンター イベントハンドラー
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub Cnt_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cnt3.ValueChanged, Cnt2.ValueChanged
        ' The sender's Tag chooses both the slot in number and the byte CntScreenAdr + Tag + 1.
        Try
            ' A continue screen must follow a tagged label. If the label before the chosen screen
            ' has no tag, the value keeps stepping in the direction of the change. With number at
            ' 5 and the user choosing 6 while label 5 is untagged, the value becomes 7, which
            ' raises this handler again.
            If CType(labelGroup(Convert.ToInt32(DirectCast(sender, NumericUpDown).Value) - 1), Label).Tag Is Nothing Then
                If (number(DirectCast(sender, NumericUpDown).Tag) - DirectCast(sender, NumericUpDown).Value) > 0 Then
                    DirectCast(sender, NumericUpDown).Value -= 1
                    Exit Sub
                ElseIf (DirectCast(sender, NumericUpDown).Value - number(DirectCast(sender, NumericUpDown).Tag)) > 0 Then
                    DirectCast(sender, NumericUpDown).Value += 1
                    Exit Sub
                End If
            End If
            '上下段の余白を防ぐ
            buf(CntScreenAdr + CInt(DirectCast(sender, NumericUpDown).Tag) + 1) = Convert.ToByte(DirectCast(sender, NumericUpDown).Value) + buf(CntScreenAdr)
        Catch ex As System.ArgumentOutOfRangeException
            ' A value of 0 or one past the last label makes the label lookup throw. The previously
            ' accepted offset is then written back instead.
            buf(CntScreenAdr + CInt(DirectCast(sender, NumericUpDown).Tag) + 1) = CByte(number(DirectCast(sender, NumericUpDown).Tag)) + buf(CntScreenAdr)
        End Try
        ' Lays out and repaints so the new continue color appears and number is refilled.
        ScrTagLoad(ScrAdr)
        CPLabelPaint()
    End Sub

    ''' <summary>
    ''' アイコンサイズ(バーチャル)ラジオボタン イベントハンドラー
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub RB_IsScroll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RB_IsScroll.CheckedChanged
        ' Scroll mode enables the Gr_Scr controls and disables the Gr_Sprite ones; sprite mode
        ' does the reverse.
        Dim cl As Control
        Dim yn As Boolean = False
        If RB_IsScroll.Checked = True Then
            yn = True
            RB_IsSprite.Checked = False
        End If
        For Each cl In Gr_Scr.Controls
            cl.Enabled = yn
        Next
        For Each cl In Gr_Sprite.Controls
            cl.Enabled = Not (yn)
        Next
        ' Set after both loops so the panel and both radio buttons stay enabled whatever the loops
        ' did.
        Pn_Scroll.Enabled = True
        RB_IsSprite.Enabled = True
        RB_IsScroll.Enabled = True
        ' Rebuilds the labels so CPLabelPaint applies the coloring for the new mode.
        ScrLoad(ScrAdr, 0)
    End Sub

    ''' <summary>
    ''' スプライトバンクセットラジオボタン イベントハンドラー
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub RB_IsSprite_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RB_IsSprite.CheckedChanged
        ' Keeps the two buttons exclusive, then reuses the scroll handler, which ignores its
        ' arguments.
        If RB_IsSprite.Checked = True Then
            RB_IsScroll.Checked = False
        End If
        RB_IsScroll_CheckedChanged(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' スプライトバンクセット設定ボタン イベントハンドラー
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub Btn_Setting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Setting.Click
        SpriteBankSetting.ShowDialog()
    End Sub

    ''' <summary>
    ''' スプライトバンクセット数値が変わった時に発生するイベントハンドラー
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub num_SprBankSet_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles num_SprBankSet.ValueChanged
        Lst_En.Items.Clear() '表示クリア
        ' Recomputes the same sprite bank index address that stage selection stored in
        ' SpriteBankSetting.SpriteIndexAdr.
        Dim AdrSprBank As Integer = NES.SetAddress(stgsel.SelectedIndex, NES.ROMAdr.SpriteBankIndex)
        ' Stores the new value for the run chosen by lblScrIndex.
        buf(AdrSprBank + lblScrIndex) = Convert.ToByte(num_SprBankSet.Value) 'バイト型に変換
        SpriteIndex_Txt_Out()

        '検索配列を用意
        '検索したインデックスが255）でそれは空以上の意味を保有しない
        Dim FindEnBuf() As Byte = {255, 255, 255, 255, 255, 255, 255, 255, 255}
        '検索クラスにて引数で渡された配列にすべてのインデックス一覧が入る仕組み
        Dim FindEn As New SpriteBankSetting
        '1. Scroll画面のインデックスを取得→Startからnum_SprBankSet(Index)まで検索し、配列への格納を行ふ→表示
        FindEn.En_Buf_Find(FindEnBuf, CByte(Convert.ToInt32(num_SprBankSet.Value) \ &H12))
        '表示はすべて値を取得した時
        '敵情報取得クラス
        Dim En As New Enemies
        ' i starts at 0, and the list ends at the first slot En_Buf_Find left at 255.
        Dim i As Integer
        Do Until FindEnBuf(i) = 255
            ' Enemies looks up the name for the index set here.
            En.Index = FindEnBuf(i)
            '敵情報を表示
            Lst_En.Items.Add(En.Name, FindEnBuf(i))
            i += 1
        Loop
    End Sub
    ''' <summary>
    ''' シャッター数値が変わった時に発生するイベントハンドラー
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub num_shutter_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles num_Shutter.ValueChanged
        ' One byte per stage holds the screen where the shutter starts. Repainting colors that
        ' screen and all later ones pink.
        buf(233585 + stgsel.SelectedIndex) = Convert.ToByte(num_Shutter.Value)
        CPLabelPaint()
    End Sub
    ''' <summary>
    ''' ボス数値が変わった時に発生するイベントハンドラー
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub num_Boss_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles num_Boss.ValueChanged
        ' One byte per stage holds the boss start screen. CPLabelPaint gives that label its own
        ' font and color.
        buf(233599 + stgsel.SelectedIndex) = Convert.ToByte(num_Boss.Value)
        CPLabelPaint()
    End Sub
    ''' <summary>
    ''' シャッターパレット数値が変わった時に発生するイベントハンドラー
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub num_ShutterPal_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles num_ShutterPal.ValueChanged
        ' One byte per stage; no label coloring depends on it, so nothing is repainted.
        buf(233571 + stgsel.SelectedIndex) = Convert.ToByte(num_ShutterPal.Value)
    End Sub

    ''' <summary>
    ''' 特殊チップ属性1コンボボックス イベントハンドラー
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub Cm_Chip1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cm_Chip1.SelectedIndexChanged
        ' Keeps combo resets made during loading from writing index 0 into buf.
        If IsInitialized = False Then Exit Sub
        ' Two chip bytes per stage, at 248916 + stage*2 and the byte after it.
        buf(248916 + stgsel.SelectedIndex * 2) = Cm_Chip1.SelectedIndex
    End Sub
    ''' <summary>
    ''' 特殊チップ属性2コンボボックス イベントハンドラー
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub Cm_Chip2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cm_Chip2.SelectedIndexChanged
        If IsInitialized = False Then Exit Sub
        buf(248917 + stgsel.SelectedIndex * 2) = Cm_Chip2.SelectedIndex
    End Sub
    ''' <summary>
    ''' シャッターのY座標変更時のイベントハンドラー
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub Num_ShutterY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Num_ShutterY.ValueChanged
        ' One byte per stage at 233557 + stage.
        buf(233557 + stgsel.SelectedIndex) = Convert.ToByte(Num_ShutterY.Value)
    End Sub
    ''' <summary>
    ''' 画面ピクチャーボックスのクリック イベントハンドラー
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Vis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vis.Click
        DoDraw = Not DoDraw
    End Sub

    ''' <summary>
    ''' フォームペイントイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint


    End Sub

    ''' <summary>
    ''' スクロール配列読み込み用メソッド
    ''' </summary>
    ''' <param name="a">読み込み元</param>
    ''' <param name="n">アイコンサイズ変更時に指定する数値</param>
    ''' <remarks>
    ''' サイズ変更を行ったら読み込み元の大きさを取得
    ''' 外で大きさを変更した時はアドレスとともに渡し、大きさの統一を取る
    ''' スクロールバッファー配列に格納
    ''' フォント駆動ラベル配列に格納</remarks>
    Private Sub ScrLoad(ByVal a As Integer, Optional ByVal n As Short = 0)
        ' The parameter a is the address of the first scroll byte. A nonzero n lays the strip out
        ' from x = 4 at the panel's middle height; otherwise existing labels keep their position.
        If IsInitialized = False Then Exit Sub 'IsInitializedがFalseの時チェックは行われない
        Dim p As Byte = 0
        Dim b As Byte '画面セットデータの１バイト
        Dim e As Byte '画面セットデータの下位バイト
        Dim z As Short
        Dim c As Byte '画面セットデータの上位ビット(上下移動・改行)
        Dim Gr() As Label

        Dim ypos As Integer

        Dim x, z0 As Integer
        ' Reuses the first label's position when labels already exist, so zooming or redrawing
        ' does not move a strip the user dragged.
        If labelGroup.Count = 0 OrElse n <> 0 Then
            x = 4
            ypos = Pn_Scroll.Size.Height \ 2  '描画位置の半分を取得
        Else
            x = DirectCast(labelGroup(0), Label).Location.X
            ypos = DirectCast(labelGroup(0), Label).Location.Y
        End If

        Pn_Scroll.SuspendLayout() 'しばらくパネルはレイアウト修正を一時中断

        '既存Remove
        For Each lbl As Label In labelGroup
            'デリゲイト削除
            Pn_Scroll.Controls.Remove(lbl)
            ' Each old label is unhooked, removed from the panel and disposed, along with the font
            ' ScrLoad created for it, before the list is cleared.
            RemoveHandler lbl.MouseDown, AddressOf labelGroup_MouseDown
            RemoveHandler lbl.MouseMove, AddressOf Pn_Scroll_MouseMove
            RemoveHandler lbl.MouseUp, AddressOf Pn_Scroll_MouseUp
            lbl.Font.Dispose()
            lbl.Dispose()
        Next
        '既存配列削除
        labelGroup.Clear() 'メモリ解放も同時におこるのか？？
        ' Decodes one run per byte. The low five bits give the number of extra screens, so a run
        ' has e + 1 labels. Bits &H80, &H40 and &H20 become flags 8, 4 and 2 in c. For b = &H43, e
        ' = 3 gives four labels and c = 4 sends the next run down.
        Do '単体スクロール文字列検出ループ

            b = buf(a + p)
            '↓相対高さ・改行を取得
            c = (b And &HE0) >> 4

            e = b And 31 '終端部下位バイト検索
            For z = 0 To e

                ReDim Preserve Gr(p + z) '元ラベル配列の長さ変更
                Gr(p + z) = New Label
                With Gr(p + z)
                    ' Name is the run index p and Text is the global screen number z0 in hex. Runs
                    ' are told apart by Name and screens by Text.
                    .Name = p
                    .Text = Hex(z0)
                    .ForeColor = Color.Gainsboro
                    .Font = New Font("MS UI Gothic", foSIZE)
                    .Location = New Point(x, ypos)
                    '右に移動
                    x += (XSIZE + XSIZE \ 7)
                    .BackColor = Color.Black
                    .Size = New Size(XSIZE, YSIZE)
                    .AutoSize = False
                    .Anchor = AnchorStyles.Top Or AnchorStyles.Left

                End With
                labelGroup.Add(Gr(p + z))
                Pn_Scroll.Controls.Add(Gr(p + z))
                z0 += 1 '分離したあとのIndex
                ' The label just added sits at z0 - 1 because z0 was already incremented.
                AddHandler DirectCast(labelGroup(z0 - 1), Label).MouseDown, AddressOf labelGroup_MouseDown
                AddHandler DirectCast(labelGroup(z0 - 1), Label).MouseMove, AddressOf Pn_Scroll_MouseMove
                AddHandler DirectCast(labelGroup(z0 - 1), Label).MouseUp, AddressOf Pn_Scroll_MouseUp

            Next

            ' &H80 wins over &H40, which wins over &H20. For up and down, x steps back one cell so
            ' the next run starts directly above or below the last label; row height is YSIZE plus
            ' a fifth (16 gives 19). The last label of the run gets the matching Tag.
            If c And 8 Then
                ypos -= (YSIZE + YSIZE \ 5)
                x -= (XSIZE + XSIZE \ 7)
                DirectCast(labelGroup(z0 - 1), Label).Tag = CByte(1)
            ElseIf c And 4 Then
                ypos += (YSIZE + YSIZE \ 5)
                x -= (XSIZE + XSIZE \ 7)
                DirectCast(labelGroup(z0 - 1), Label).Tag = CByte(2)
            ElseIf c And 2 Then
                x += (XSIZE \ 3) + 2
                DirectCast(labelGroup(z0 - 1), Label).Tag = CByte(3)
            End If

            p += 1
        Loop Until (b And &HE0) = 0 OrElse b = &HFF
        ' Tag 4 marks the last label. Scr_Bin_Out neither counts it nor starts a new byte for it,
        ' which reproduces the final flag-less byte.
        DirectCast(labelGroup(z0 - 1), Label).Tag = CByte(4) '終端リセット
        Pn_Scroll.ResumeLayout(False)
        'バイナリーをテキストに変換
        Scr_Bin_Out()
        CPLabelPaint()
    End Sub
    ''' <summary>
    '''　ラベルの合体・改行を行うためのトリガーを取得
    ''' </summary>
    ''' <param name="a"></param>
    ''' <remarks></remarks>
    Private Sub ScrTagLoad(ByVal a As Integer)
        ' Lays the labels out again from the first label's position; the parameter a is not read.
        Dim x, ypos As Integer
        Dim z1Label As Label = DirectCast(labelGroup(0), Label)
        x = z1Label.Location.X
        ypos = z1Label.Location.Y
        Pn_Scroll.SuspendLayout() 'しばらくパネルはレイアウト修正を一時中断
        For Each lbl As Label In labelGroup
            lbl.Location = New Point(x, ypos)
            ' Clears the CadetBlue drag marks before CPLabelPaint recolors the labels.
            lbl.BackColor = Color.Black
            ' Each label steps the position for the next one by its own tag. Tag 1 or 2 changes
            ' only the row, so the next label sits straight above or below. Nothing and 4 take a
            ' normal step.
            Select Case CByte(lbl.Tag)
                Case 1
                    ypos -= (YSIZE + YSIZE \ 5) '上移動
                Case 2
                    ypos += (YSIZE + YSIZE \ 5) '下移動
                Case 3
                    x += (XSIZE + (XSIZE \ 3) + 2) '右、改行移動
                Case Else
                    x += (XSIZE + XSIZE \ 7)
            End Select
        Next
        CPLabelPaint()
        'バイナリーをテキストに変換
        Scr_Bin_Out()
    End Sub
    ''' <summary>
    ''' スクロールバッファー配列をテキストボックスに出力
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Scr_Bin_Out(Optional ByVal a As Boolean = False)
        ' With a set to True the encoded bytes are also written to the file; otherwise only buf
        ' and the text box change.
        Dim i As Byte
        Dim baseA As Integer = NES.SetBank(stgsel.SelectedIndex) + &H3410  'コンティニュー地点計算するため ROM開始バンクからコンティニューポイントのシェンダリストへ移動
        Dim j As Byte = 0
        Dim outlis As New ArrayList '書き込み用ArrayList
        Dim copyOutLis As New ArrayList '計算用Copy
        Dim SprAdr As Integer = SpriteBankSetting.SpriteIndexAdr
        ' Starts the first output byte. j indexes the byte being counted.
        outlis.Add(CType(0, Byte)) '初期化
        For Each lbl As Label In labelGroup
            ' A Tag of Nothing converts to 0, so untagged labels add 1. Tags 1 to 3 add their flag
            ' and start a new byte; Tag 4 adds nothing. Labels with tags _, _, 1, _, 4 encode as
            ' &H82 and &H01.
            Select Case CInt(lbl.Tag)
                Case 0 '通常
                    outlis(j) = CByte(CByte(outlis(j)) + 1)
                Case 1 'リセット(上)
                    outlis(j) = CByte(CByte(outlis(j)) + &H80)
                    outlis.Add(CType(0, Byte))
                    j += 1
                Case 2 'リセット(下)
                    outlis(j) = CByte(CByte(outlis(j)) + &H40)
                    outlis.Add(CType(0, Byte))
                    j += 1
                Case 3 'リセット(改行)
                    outlis(j) = CByte(CByte(outlis(j)) + &H20)
                    outlis.Add(CType(0, Byte))
                    j += 1
            End Select
        Next
        Dim h As String = ""
        For Each txt As Byte In outlis
            h += Hex(txt) & " "
            ' The flag-less final byte gets a 0 inserted before its last character: "82 1 "
            ' becomes "82 01".
            If (txt And &HE0) = 0 Then
                h = h.TrimEnd
                h = h.Insert(h.Length - 1, "0")
            End If
        Next
        TxT_Scr.Text = h

        'コンティニュー地点セット
        i = 0
        ' Outlen becomes the number of bytes at baseA before the first byte whose flag bits are
        ' all clear.
        Do Until (buf(baseA + i) And &HE0) = 0 'スクロールデータの終わりを捜す
            i += 1
        Loop
        Outlen = i

        i = 0

        ' For stages below 8 the scroll data has a second section after the first flag-less byte.
        ' It is copied unchanged after the edited runs, and stages below 6 also have three
        ' continue bytes moved.
        If stgsel.SelectedIndex < 8 Then
            Do Until (buf(ScrAdr + i) And &HE0) = 0
                copyOutLis.Add(buf(SprAdr + i))
                i += 1
            Loop

            'コンティニュー地点を変更する値を計算 continueChange
            Dim continueChange As SByte = CSByte(i + 1 - buf(NES.SetAddress(stgsel.SelectedIndex, NES.ROMAdr.ContinueScroll) + 3))

            copyOutLis.Add(buf(SprAdr + i))

            If stgsel.SelectedIndex < 6 Then
                ' A negative difference is subtracted as (Not continueChange) + 2; a difference of
                ' -3 lowers each of the three bytes by 4.
                If continueChange < 0 Then
                    '負数の場合(1バイトシフト)
                    buf(NES.SetAddress(stgsel.SelectedIndex, NES.ROMAdr.ContinueScroll) + 3) -= CByte((Not continueChange) + 2)
                    buf(NES.SetAddress(stgsel.SelectedIndex, NES.ROMAdr.ContinueScroll) + 4) -= CByte((Not continueChange) + 2)
                    buf(NES.SetAddress(stgsel.SelectedIndex, NES.ROMAdr.ContinueScroll) + 5) -= CByte((Not continueChange) + 2)
                Else
                    buf(NES.SetAddress(stgsel.SelectedIndex, NES.ROMAdr.ContinueScroll) + 3) += CByte(continueChange)
                    buf(NES.SetAddress(stgsel.SelectedIndex, NES.ROMAdr.ContinueScroll) + 4) += CByte(continueChange)
                    buf(NES.SetAddress(stgsel.SelectedIndex, NES.ROMAdr.ContinueScroll) + 5) += CByte(continueChange)
                End If
            End If

            ' Trims or zero-pads so copyOutLis holds exactly j + 1 sprite bytes, one per encoded
            ' run. Old i = 3 and new j = 1 drops two bytes from the end.
            If i + 1 <= j Then
                For r As Integer = i + 1 To j
                    copyOutLis.Add(0)
                Next
            ElseIf i > j Then
                For r As Integer = j + 1 To i
                    '余分な要素を末尾から取り除く
                    copyOutLis.Reverse()
                    copyOutLis.RemoveAt(0)
                    copyOutLis.Reverse()
                Next
            End If

            ' Both addresses move to the start of the second section for the copy below.
            ScrAdr = NES.SetAddress(stgsel.SelectedIndex, NES.ROMAdr.ScrollIndex) + i + 1
            SprAdr = NES.SetAddress(stgsel.SelectedIndex, NES.ROMAdr.SpriteBankIndex) + i + 1

            '現在のcontinuePopint
            '(コンティニュー地点は行毎にずれるが必ず最後の一行はコンティニュー対象には含まれないので)
            '最後には必ず入る

            i = 0
            ' Copies the second section into both lists. j grows with it, so the final write
            ' covers both sections.
            Do Until buf(ScrAdr + i) = 0 OrElse buf(ScrAdr + i) = 255
                outlis.Add(buf(ScrAdr + i)) 'ScrAdrからコピーする
                copyOutLis.Add(buf(SprAdr + i))
                i += 1
                j += 1
            Loop
        Else
            'ノンコンティニュー情報を
            Do Until (buf(ScrAdr + i) And &HE0) = 0
                copyOutLis.Add(buf(SprAdr + i))
                i += 1
            Loop
            copyOutLis.Add(buf(SprAdr + i))

            If i + 1 <= j Then
                For r As Integer = i + 1 To j
                    copyOutLis.Add(0)
                Next
            ElseIf i > j Then
                For r As Integer = j + 1 To i
                    copyOutLis.Reverse()
                    copyOutLis.RemoveAt(0)
                    copyOutLis.Reverse()
                Next
            End If
        End If

        ' A closing 0 goes on both lists, giving j + 2 entries each, which is what the loops below
        ' write.
        outlis.Add(CType(0, Byte)) '終端0を末尾に追加

        copyOutLis.Add(CByte(0))

        ' Both addresses return to the stage's start, so ScrAdr again holds the address the rest
        ' of the form expects.
        ScrAdr = NES.SetAddress(stgsel.SelectedIndex, NES.ROMAdr.ScrollIndex)
        SprAdr = NES.SetAddress(stgsel.SelectedIndex, NES.ROMAdr.SpriteBankIndex)
        For q As Integer = 0 To j + 1 Step 1
            buf(ScrAdr + q) = CByte(outlis(q))
            buf(SprAdr + q) = CByte(copyOutLis(q))
        Next
        ' The file receives the same j + 2 bytes of each list at their buf offsets.
        If a Then 'プレイエリアをファイルに保存
            Dim fileStream As New System.IO.FileStream(currentPath, IO.FileMode.Open, IO.FileAccess.Write, IO.FileShare.ReadWrite)
            For q As Integer = 0 To j + 1 Step 1
                fileStream.Seek(ScrAdr + q, IO.SeekOrigin.Begin)
                fileStream.WriteByte(buf(ScrAdr + q))
            Next
            For q As Integer = 0 To j + 1 Step 1
                fileStream.Seek(SprAdr + q, IO.SeekOrigin.Begin)
                fileStream.WriteByte(buf(SprAdr + q))
            Next
            fileStream.Dispose()
        End If

    End Sub
    ''' <summary>
    '''　コントラストパレット用 
    ''' シャッター・ボス事前処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CPLabelPaint()
        ' In scroll mode each label is colored by screen number. The first match wins among the
        ' base screen (DarkRed) and the second and third continue screens (ForestGreen,
        ' RoyalBlue), stored as base plus offset. With base &H10 and second byte &H16, label 6
        ' turns green.
        If RB_IsScroll.Checked Then
            For Each lbl As Label In labelGroup
                lbl.ForeColor = Color.Gainsboro
                Select Case Convert.ToByte(lbl.Text, 16)
                    Case Is = buf(CntScreenAdr)
                        lbl.BackColor = Color.DarkRed
                    Case Is = buf(CntScreenAdr + 1) - buf(CntScreenAdr)
                        lbl.BackColor = Color.ForestGreen
                    Case Is = buf(CntScreenAdr + 2) - buf(CntScreenAdr)
                        lbl.BackColor = Color.RoyalBlue
                End Select
                ' Screens at or after the shutter start get a pink foreground.
                If Convert.ToByte(lbl.Text, 16) >= buf(233585 + stgsel.SelectedIndex) Then
                    lbl.ForeColor = Color.Pink
                End If
                'ボス開始部屋
                If Convert.ToByte(lbl.Text, 16) = buf(233599 + stgsel.SelectedIndex) Then
                    ' Each label owns its font, so the replaced one is disposed here.
                    Dim oldFont As Font = lbl.Font
                    lbl.Font = New Font("ＭＳ Ｐ明朝", foSIZE)
                    oldFont.Dispose()
                    lbl.ForeColor = Color.DeepSkyBlue
                End If
            Next
            ' number is refilled only after the controls change, so a Cnt_ValueChanged raised by
            ' these assignments still compares against the previous values.
            Cnt2.Value = buf(CntScreenAdr + 1) - buf(CntScreenAdr)
            Cnt3.Value = buf(CntScreenAdr + 1 + 1) - buf(CntScreenAdr)
            number(0) = Convert.ToByte(Cnt2.Value)
            number(1) = Convert.ToByte(Cnt3.Value)

            num_Shutter.Value = buf(233585 + stgsel.SelectedIndex)
            num_ShutterPal.Value = buf(233571 + stgsel.SelectedIndex)
            Num_ShutterY.Value = buf(233557 + stgsel.SelectedIndex)
            num_Boss.Value = buf(233599 + stgsel.SelectedIndex)
            ' The three continue Y bytes are consecutive from the YPosition address.
            Dim i As Integer = NES.SetAddress(stgsel.SelectedIndex, NES.ROMAdr.YPosition)
            num_Ypos1.Value = buf(i)
            num_Ypos2.Value = buf(i + 1)
            num_Ypos3.Value = buf(i + 2)

        Else '現在のブロック
            ' In sprite mode only the run selected by lblScrIndex is highlighted.
            For Each lbl As Label In labelGroup
                lbl.BackColor = Color.Black
                If CByte(lbl.Name) = lblScrIndex Then
                    lbl.BackColor = Color.Olive
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' コンティニューポイントをセットする(全ブロック)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetContinuePoint(Optional ByVal b As Boolean = False)
        ' Runs once for each of the three continue points, with l at 0, 1 and 2.
        For l As Integer = 0 To 2
            Dim i As Integer = NES.SetBank(stgsel.SelectedIndex) + &H3610 '画面街
            Dim j As Byte = 0
            Dim k As Byte = 0
            Dim InCall(2) As Byte, OutCall(2) As Byte
            Dim f As UInteger = 0
            Dim Cnt As Byte

            '中間地点移動前のブロックデータインデックスをCntScreenAdr+lに格納
            Dim adr As Integer

            Dim CoLy As Byte

            ' The first point's screen is the base byte itself; the other two are base plus the
            ' Cnt2 or Cnt3 offset.
            Select Case l
                Case 0
                    CoLy = num_Ypos1.Value
                    Cnt = buf(CntScreenAdr)
                Case 1
                    CoLy = num_Ypos2.Value
                    Cnt = Convert.ToByte(Cnt2.Value) + buf(CntScreenAdr)
                Case 2
                    CoLy = num_Ypos3.Value
                    Cnt = Convert.ToByte(Cnt3.Value) + buf(CntScreenAdr)
            End Select

            ' Reads the run index (Name) of the label at the continue screen.
            Dim outC As Byte = CByte(DirectCast(labelGroup(Cnt - buf(CntScreenAdr)), Label).Name) 'Outlen

            ' For stages above 7 the run index is shifted by Outlen + 1, using the value
            ' Scr_Bin_Out left behind.
            If stgsel.SelectedIndex > 7 Then
                outC += CByte(Outlen + 1)
            End If

            adr = NES.SetAddress(stgsel.SelectedIndex, NES.ROMAdr.YPosition) + l
            buf(adr) = CoLy 'Y座標

            ' For l = 0 this writes the base back unchanged, which keeps the base the other two
            ' points are measured from.
            buf(CntScreenAdr + l) = Cnt '現在のブロックナンバー

            ' The low five bits hold that run's extra-screen count, which is added to Cnt.
            Dim OutR As Byte = (buf(NES.SetBank(stgsel.SelectedIndex) + &H3410 + outC) And &H1F) + Cnt

            ' Both addresses are &H8520 plus &H40 per screen, split into bytes. With Cnt = 4,
            ' InCall is &H85E0 (bytes &H85, &HE0) and OutCall is &H8660 (bytes &H86, &H60).
            f = &H8520 + (Cnt - 1) * &H40

            f = (f And &HFF00) / &H100 '上位アドレス計算
            InCall(0) = CByte(f)
            f = &H8520 + (Cnt - 1) * &H40
            f = f And &HFF '下位アドレス計算

            InCall(1) = CByte(f)

            f = &H8520 + (Cnt + 1) * &H40
            f = (f And &HFF00) / &H100 '上位アドレス計算
            OutCall(0) = CByte(f)
            f = &H8520 + (Cnt + 1) * &H40
            f = f And &HFF '下位アドレス計算
            OutCall(1) = CByte(f)

            ' Each table holds one byte per continue point, at offset l.
            adr = NES.SetAddress(stgsel.SelectedIndex, NES.ROMAdr.MAdrBackLow) + l
            buf(adr) = (InCall(0)) 'テーブルアドレス
            adr = NES.SetAddress(stgsel.SelectedIndex, NES.ROMAdr.MAdrBackHigh) + l '
            buf(adr) = (InCall(1)) 'テーブルアドレス
            adr = NES.SetAddress(stgsel.SelectedIndex, NES.ROMAdr.MAdrFrontLow) + l '
            buf(adr) = (OutCall(0)) 'テーブルアドレス
            adr = NES.SetAddress(stgsel.SelectedIndex, NES.ROMAdr.MAdrFrontHigh) + l '
            buf(adr) = (OutCall(1)) 'テーブルアドレス

            adr = NES.SetAddress(stgsel.SelectedIndex, NES.ROMAdr.ContinueScroll) + l
            buf(adr) = outC '進行方向

            adr = NES.SetAddress(stgsel.SelectedIndex, NES.ROMAdr.ContinueLScr) + l
            buf(adr) = Cnt
            adr = NES.SetAddress(stgsel.SelectedIndex, NES.ROMAdr.ContinueRScr) + l
            buf(adr) = OutR


            '外側(コンティニューの範囲調査)

            Do Until buf(i + j - 1) < buf(i + j) AndAlso buf(i + j) >= Cnt
                j += 1
            Loop
            '内側(コンティニューの範囲調査)

            i = NES.SetBank(stgsel.SelectedIndex) + &H3A10 '中間地点格納ロケーション
            ' The same search runs over the list at bank + &H3A10, and its result is stored as k.
            Do Until buf(i + k - 1) < buf(i + k) AndAlso buf(i + k) >= Cnt
                k += 1
            Loop

            'Continueフレームポインタの格納
            buf(NES.SetAddress(stgsel.SelectedIndex, NES.ROMAdr.EnemyIndex) + l) = j
            buf(NES.SetAddress(stgsel.SelectedIndex, NES.ROMAdr.ItemIndex) + l) = k

        Next

        ' Only the &H43 bytes starting at bank + &H3B10 are written to the file here.
        If b Then 'ファイルに保存
            Dim fileStream As New System.IO.FileStream(currentPath, IO.FileMode.Open, IO.FileAccess.Write, IO.FileShare.ReadWrite)
            For w As Integer = 0 To &H42
                fileStream.Seek(NES.SetBank(stgsel.SelectedIndex) + &H3B10 + w, IO.SeekOrigin.Begin)
                fileStream.WriteByte(buf(NES.SetBank(stgsel.SelectedIndex) + &H3B10 + w))
            Next

            fileStream.Dispose()
        End If

        ' Cleared so a later call without a fresh Scr_Bin_Out adds no offset.
        Outlen = 0


    End Sub

End Class
