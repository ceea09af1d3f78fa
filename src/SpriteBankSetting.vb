''' <summary>
''' Edits fourteen sprite-bank sets held in Form1.buf at SpriteSetAdr. Each set is an &amp;H12-byte
''' record: six big-endian 16-bit slot values, then two three-byte palettes. New and Load copy the
''' records into spriteBank, pal1 and pal2, and all editing works on these copies until OK writes
''' them back; Cancel writes nothing. For the set chosen in Sel_Index, enemies whose Graph values
''' fit the slots are found and written in, and each slot is shown as a Label in Pic_EnPatten,
''' tagged and coloured by its owning enemy, with shared slots blended. Enemies are added from a
''' tag-filtered list, and palette bytes are picked per button through SelectPalette or copied from
''' an enemy through the two combo boxes.
''' </summary>
Public Class SpriteBankSetting
    ''' <summary>
    ''' Set only at the end of Load; Resize checks it because the form can be resized before Load
    ''' has built pattenGroup, which is Nothing until then.
    ''' </summary>
    Dim IsInit As Boolean = False
    ''' <summary>
    ''' Indexed as (set 0–13, slot 0–5); each entry joins two buffer bytes high byte first, and a
    ''' zero entry counts as an empty slot everywhere in this dialog.
    ''' </summary>
    Public spriteBank As UInt16(,)                                          '現在の式をバックアップするバッファ
    ''' <summary>
    ''' One shared instance: methods select an enemy by assigning en.Index before reading Graph,
    ''' Palette, Name or Tag, so any call that assigns the index leaves en pointing at that enemy
    ''' for later code.
    ''' </summary>
    Private en As Enemies = New Enemies                                     '敵の情報
    ''' <summary>
    ''' One ArrayList per set, each holding six Labels named "0" to "5"; a label's Tag is either the
    ''' text "Not Set Yet" or the index of the enemy that owns that slot.
    ''' </summary>
    Private pattenGroup As ArrayList()                                      '敵のタイルを表示するためのラベルコントロールマップ
    ''' <summary>
    ''' One three-byte array per set, read from record offsets &amp;HC–&amp;HE for pal1 and
    ''' &amp;HF–&amp;H11 for pal2.
    ''' </summary>
    Private pal1 As Byte()() = New Byte(13)() {}, pal2 As Byte()() = New Byte(13)() {}  '第1及び第2パレットバンク
    ''' <summary>
    ''' Holds the slot number of a slot whose equal value another enemy already owned, with &amp;HFF
    ''' meaning none; it is reset for each enemy written and keeps only the last such slot.
    ''' </summary>
    Dim IsPiled As Byte = &HFF                                              '敵タイルの共有部分が存在するかどうか
    ''' <summary>
    ''' Cycles 0 to 7; each En_Patten_Load call colours the labels it assigns with the current value
    ''' and then advances it.
    ''' </summary>
    Dim LbLColorCount As Byte = 0                                           'ラベルに描画する背景色を変更するカウンタ
    Public Shared SpriteIndexAdr As Integer                                 'バッファのファイル内でのオフセット値
    ''' <summary>
    ''' Start of the 14 records of &amp;H12 bytes (252 bytes in all); it must be set before New
    ''' runs, because the constructor already reads from it.
    ''' </summary>
    Public Shared SpriteSetAdr As Integer

    '****************************************************************************************************
    'スプライトバンクセットに対する変更を決定する
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Only this handler writes Form1.buf in this class. The loop runs i = 0, &H12, …, &HEA,
        ' i.e. 14 records, and i \ 18 recovers the set number, e.g. i = &H24 is set 2.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        For i As Integer = 0 To &HEA Step &H12
            For j As Integer = 0 To 5
                ' Each entry is stored high byte first, matching how New and Load read it: &H1A05
                ' becomes the bytes &H1A, &H05.
                Form1.buf(SpriteSetAdr + i + j * 2) = (spriteBank(i \ 18, j) And &HFF00) \ &H100
                Form1.buf(SpriteSetAdr + i + j * 2 + 1) = spriteBank(i \ 18, j) And &HFF
            Next
            For j As Integer = 0 To 2
                Form1.buf(SpriteSetAdr + i + j + &HC) = pal1(i \ 18)(j)
                Form1.buf(SpriteSetAdr + i + j + &HF) = pal2(i \ 18)(j)
            Next
        Next
        Me.Close()
    End Sub

    '****************************************************************************************************
    'スプライトバンクセットに対する変更を取り消す
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Nothing is written back; the edits stay in this instance and are replaced when Load
        ' reads the buffer again.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    '****************************************************************************************************
    '新しい SpriteBankSetting オブジェクトを初期化する
    Public Sub New()
        InitializeComponent()
        ReDim Me.spriteBank(13, 5)                                          'スプライトバンクセットを保持するためのバッファを作成
        For i As Byte = 0 To 13
            For j As Byte = 0 To 5
                ' Record i starts at i * &H12 and slot j at 2 * j inside it; for set 1, slot 2 the
                ' bytes at SpriteSetAdr + &H16 and + &H17 give the high and low byte.
                spriteBank(i, j) = (CUInt(Form1.buf(SpriteSetAdr + i * &H12 + j * 2)) * &H100) Or Form1.buf(SpriteSetAdr + i * &H12 + j * 2 + 1)
            Next
        Next
        For i As Byte = 0 To 13
            ' Each set gets its own three-byte arrays before they are filled.
            ReDim pal1(i)(2)
            ReDim pal2(i)(2)
            For j As Byte = 0 To 2
                pal1(i)(j) = Form1.buf(SpriteSetAdr + i * &H12 + &HC + j)
                pal2(i)(j) = Form1.buf(SpriteSetAdr + i * &H12 + &HF + j)
            Next
        Next
    End Sub

    '****************************************************************************************************
    'ダイアログウィンドウがロードされる時の処理
    Private Sub SpriteBankSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load reads the buffer again, so whenever it runs the edit copies start from the current
        ' contents of Form1.buf and earlier edits are dropped.
        ReDim Me.spriteBank(13, 5)                                          'スプライトバンクセットを保持するためのバッファを作成

        For i As Byte = 0 To 13
            For j As Byte = 0 To 5
                spriteBank(i, j) = (CUInt(Form1.buf(SpriteSetAdr + i * &H12 + j * 2)) * &H100) Or Form1.buf(SpriteSetAdr + i * &H12 + j * 2 + 1)
            Next
        Next
        For i As Byte = 0 To 13
            ReDim pal1(i)(2)
            ReDim pal2(i)(2)
            For j As Byte = 0 To 2
                pal1(i)(j) = Form1.buf(SpriteSetAdr + i * &H12 + &HC + j)
                pal2(i)(j) = Form1.buf(SpriteSetAdr + i * &H12 + &HF + j)
            Next
        Next

        ' Labels must exist before any set is shown or written; En_Lbl_Show(0) then puts set 0's
        ' still-empty labels into the picture box.
        Init_pattenGroup()                                                  '敵のタイルを表示するためのラベルコントロールマップを作成する
        En_Lbl_Show(0)
        ' Changing from -1 to 0 raises Sel_Index_SelectedIndexChanged, which loads set 0 and
        ' colours the palette buttons. When the form is shown again with set 0 still selected no
        ' event is raised, so the palette buttons are also coloured below.
        Sel_Index.SelectedIndex = 0
        ' Selecting the first filter fills the enemy list with all enemies 0–&H2F through
        ' Cmb_SortEn_SelectedIndexChanged.
        Cmb_SortEn.SelectedIndex = 0
        ' Loads and shows set 0 explicitly; when the selection event above also ran, this second
        ' load replaces the labels of the first. En_Txt_Out has to come before En_Pal_Txt_Out,
        ' which appends to its text.
        En_Buf_Load(Sel_Index.SelectedIndex)
        En_Txt_Out(Sel_Index.SelectedIndex)
        En_Pal_Txt_Out(Sel_Index.SelectedIndex)
        En_Pal_Show(Sel_Index.SelectedIndex)
        ' From here on Resize lays out the current set's labels.
        IsInit = True
    End Sub

    '****************************************************************************************************
    '敵のタイルを表示するためのコントロールマップを作成する
    Private Sub Init_pattenGroup()
        ' Rebuilds the labels of all 14 sets, not just the current one, so every set loses its
        ' owner marks and colours.
        ReDim Me.pattenGroup(13)
        For j As Integer = 0 To 13
            Me.pattenGroup(j) = New ArrayList


            For i As Integer = 0 To 5
                Dim lbl As New System.Windows.Forms.Label
                lbl.Tag = "Not Set Yet"                         '表示されているタイルのデータが貼り付けられているかどうかを確認するためのフラグ
                ' The Name is the slot number and is parsed back with CInt or CByte wherever a
                ' slot is needed.
                lbl.Name = i.ToString
                ' Each label is one sixth of the picture box high with a 1-pixel gap: for a height
                ' of 120 the labels are 20 pixels high at y = 0, 21, 42, 63, 84, 105.
                lbl.Location = New Point(1, ((Me.Pic_EnPatten.Height \ 6) + 1) * CInt(lbl.Name))
                lbl.Size = New Size(Me.Pic_EnPatten.Width - 1, Me.Pic_EnPatten.Height \ 6)
                Me.pattenGroup(j).Add(lbl)
            Next
        Next
    End Sub

    '****************************************************************************************************
    Private Sub En_spritebank_Write(ByVal EnNum As Integer, ByVal index As Byte)
        ' Copies enemy EnNum's six Graph values into set index slot by slot, then redraws; EnNum =
        ' &HFF only redraws. In an owned slot, a zero Graph value keeps the slot. An equal value
        ' keeps it too, and is marked shared when another enemy owns it. A different value evicts
        ' the old owner from its other slots before the new value is stored.
        If EnNum <> &HFF Then
            IsPiled = &HFF
            ' en keeps this index for En_Patten_Load, which reads en.Index and en.Graph for the
            ' enemy just written.
            en.Index = EnNum
            Dim btn As UInt16() = en.Graph
            For i As Integer = 0 To 5
                ' Unowned slots skip every check below and take btn(i) directly, zero included.
                If DirectCast(pattenGroup(index)(i), Windows.Forms.Label).Tag.ToString <> "Not Set Yet" Then
                    If btn(i) = 0 Then
                        Continue For
                    ElseIf btn(i) = spriteBank(index, i) Then
                        ' Same value, same owner: nothing changes.
                        If CInt(DirectCast(pattenGroup(index)(i), Windows.Forms.Label).Tag) = en.Index Then
                            Continue For
                        Else
                            ' Same value, other owner: the slot keeps its value and is marked
                            ' shared for En_Patten_Load.
                            IsPiled = i
                            Continue For
                        End If
                    ElseIf spriteBank(index, i) <> 0 AndAlso btn(i) <> spriteBank(index, i) Then
                        ' Different nonzero value: every other slot with the same owner Tag is
                        ' emptied and unowned. This slot keeps the old Tag and is taken over in
                        ' En_Patten_Load, because its value then equals en.Graph. Example: enemy 3
                        ' holds slots 0 and 1; writing enemy 5 with another value in slot 0
                        ' empties slot 1 and gives slot 0 to enemy 5.
                        For Each j As Windows.Forms.Label In pattenGroup(index)
                            If DirectCast(pattenGroup(index)(i), Windows.Forms.Label).Name = j.Name Then
                            ElseIf DirectCast(pattenGroup(index)(i), Windows.Forms.Label).Tag.Equals(j.Tag) Then
                                spriteBank(index, CInt(j.Name)) = 0
                                j.Tag = "Not Set Yet"
                            End If
                        Next
                    End If
                End If
                ' Reached for unowned slots and after an eviction; the Continue For branches never
                ' get here.
                spriteBank(index, i) = btn(i)
            Next
        End If
        ' Must follow the loop, since it colours labels from the updated spriteBank and the enemy
        ' still selected in en.
        En_Patten_Load(index)
        En_Lbl_Show(index)
    End Sub

    '****************************************************************************************************
    'パレットマップに敵のパレット情報を貼り付ける
    Private Sub En_Patten_Load(ByVal index As Byte)

        '同じデータのコレクションを退避
        Dim mrw As ArrayList = CType(pattenGroup(index).Clone, ArrayList)

        ' Enumerates a shallow clone because assigning through the ArrayList indexer below would
        ' otherwise invalidate the enumeration; the labels are the same objects in both lists.
        For Each bclr As Windows.Forms.Label In mrw
            With bclr
                If .Tag.ToString = "Not Set Yet" Then                       'タイルデータが貼り付けられていない場合
                    ' A nonzero value in an unowned slot is claimed by the enemy in en, which is
                    ' how newly written slots get their owner.
                    If spriteBank(index, CInt(.Name)) <> 0 Then             'パレットタイル番号が異常な値でない場合
                        .Tag = en.Index
                        ' The colour comes from LbLColorCount, which is advanced only after the
                        ' loop, so all slots claimed in one call share one colour.
                        Select Case LbLColorCount
                            Case 0
                                .BackColor = Color.DarkBlue
                            Case 1
                                .BackColor = Color.DarkSlateGray
                            Case 2
                                .BackColor = Color.DarkGreen
                            Case 3
                                .BackColor = Color.Olive
                            Case 4
                                .BackColor = Color.DimGray
                            Case 5
                                .BackColor = Color.SaddleBrown
                            Case 6
                                .BackColor = Color.DarkRed
                            Case 7
                                .BackColor = Color.Purple
                        End Select
                    Else
                        'ラベルの背景を透過にする
                        .BackColor = Color.Transparent
                        .Tag = "Not Set Yet"
                    End If
                Else
                    ' An owned slot changes owner only when its value is nonzero and equals the
                    ' current enemy's Graph value; otherwise it keeps its owner, and a zero value
                    ' just turns transparent.
                    If spriteBank(index, CInt(.Name)) <> 0 Then
                        If en.Graph(CInt(.Name)) = spriteBank(index, CInt(.Name)) Then
                            ' The colour of the enemy that held the slot, for a shared slot below.
                            Dim x As Color = .BackColor
                            .Tag = en.Index
                            Select Case LbLColorCount
                                Case 0
                                    .BackColor = Color.DarkBlue
                                Case 1
                                    .BackColor = Color.DarkSlateGray
                                Case 2
                                    .BackColor = Color.DarkGreen
                                Case 3
                                    .BackColor = Color.Olive
                                Case 4
                                    .BackColor = Color.DimGray
                                Case 5
                                    .BackColor = Color.SaddleBrown
                                Case 6
                                    .BackColor = Color.DarkRed
                                Case 7
                                    .BackColor = Color.Purple
                            End Select
                            ' IsPiled is &HFF when nothing is shared and so never equals a slot
                            ' name 0–5. A shared slot shows the average of the old and new colour
                            ' at reduced opacity: old DarkBlue (0,0,139) and new DarkGreen
                            ' (0,100,0) give (0,50,69) with alpha 255 − &H40 = 191.
                            If IsPiled = CByte(.Name) Then
                                Dim c As Integer() = {(CInt(.BackColor.R) + CInt(x.R)) \ 2, _
                                        (CInt(.BackColor.G) + CInt(x.G)) \ 2, _
                                        (CInt(.BackColor.B) + CInt(x.B)) \ 2}
                                .BackColor = Color.FromArgb(CInt(.BackColor.A) - &H40, c(0), c(1), c(2))
                                .Text = "#共有あり"
                            Else
                                .Text = ""
                            End If
                        End If
                    Else
                        'ラベルの背景を透過にする
                        .BackColor = Color.Transparent
                    End If
                End If
                .ForeColor = Color.White
                ' Layout is reapplied here so the labels follow the current picture box size.
                .Location = New Point(1, ((Me.Pic_EnPatten.Height \ 6) + 1) * CInt(.Name))
                .Size = New Size(Me.Pic_EnPatten.Width - 1, Me.Pic_EnPatten.Height \ 6)
                .BringToFront()
                ' Stores the label at the position given by its Name, so list position and slot
                ' number stay the same.
                pattenGroup(index)(CInt(.Name)) = bclr
            End With
        Next

        ' Advancing once per call gives the next enemy the next of the eight colours; after Purple
        ' it returns to DarkBlue.
        LbLColorCount += 1
        If LbLColorCount = 8 Then
            LbLColorCount = 0
        End If
    End Sub

    '****************************************************************************************************
    'バッファに記録されているパレット情報を設定する
    Private Sub En_Buf_Load(ByVal index As Byte)
        ' Starts from unowned labels so owners are rebuilt from the bank values; this also resets
        ' the labels of every other set.
        Init_pattenGroup()
        ' &HFF marks an unused result, so the list of matches ends at the first &HFF.
        Dim en_Rslt As Byte() = New Byte() {&HFF, &HFF, &HFF, &HFF, &HFF, &HFF}
        En_Buf_Find(en_Rslt, index)
        For i As Integer = 0 To 5
            If en_Rslt(i) = &HFF Then Exit For
            ' Each matching enemy is written in turn, so its slots are claimed with its own colour
            ' from the cycle.
            En_spritebank_Write(en_Rslt(i), index)
        Next
    End Sub

    '****************************************************************************************************
    'パレットの情報を参照し、同系統の敵を検索する
    Public Sub En_Buf_Find(ByRef res As Byte(), ByVal index As Byte)
        ' An enemy matches set index when each of its six Graph values is zero or equal to the
        ' bank value in the same slot. Matches fill res from position 0 in ascending enemy order.
        ' Example: bank {&H10, &H11, 0, 0, 0, 0} matches Graph {&H10, 0, 0, 0, 0, 0} but not
        ' {&H10, &H12, 0, 0, 0, 0}.
        Dim ts As Boolean
        Dim tw As UInt16 = 0
        Dim res_Counter As Integer = 0
        For i As Byte = 0 To &H2F
            ts = True
            For j As Integer = 0 To 5
                tw = spriteBank(index, j)
                ' The index is set on every slot test, so en is left at the last enemy tested when
                ' the method returns.
                en.Index = i
                If tw <> en.Graph(j) AndAlso en.Graph(j) <> 0 Then
                    ts = False
                    Exit For
                End If
            Next
            If ts Then
                res(res_Counter) = i
                res_Counter += 1
            End If
        Next
    End Sub

    '****************************************************************************************************
    'テキストボックスにパレット番号を出力する
    Private Sub En_Txt_Out(ByVal index As Byte)
        ' Builds the slot values as unpadded hex separated by spaces, e.g. {&H1A05, 0, 0, 0, 0, 0}
        ' gives "1A05 0 0 0 0 0 "; this replaces the whole text box, so En_Pal_Txt_Out must run
        ' after it.
        Dim ts As String = ""
        For i As Integer = 0 To 5
            ts += Hex(spriteBank(index, i))
            ts += " "
        Next
        ts.TrimEnd()
        Me.TxT_Spr_Bin.Text = ts
    End Sub

    '****************************************************************************************************
    'テキストボックスに現在のパレットインデックスを出力する
    Private Sub En_Pal_Txt_Out(ByVal index As Byte)
        ' Cuts off any earlier palette part from "[" onward, so this can be called repeatedly
        ' after one En_Txt_Out.
        If Me.TxT_Spr_Bin.Text.IndexOf("[") <> -1 Then
            Me.TxT_Spr_Bin.Text = Me.TxT_Spr_Bin.Text.Substring(0, Me.TxT_Spr_Bin.Text.IndexOf("["))
        End If
        Dim ts As String = "[ "                                             '第1パレット情報を出力する
        Dim ts2 As String = ""                                              '第2パレット情報を出力する

        ts += System.BitConverter.ToString(pal1(index)).Replace("-", " ")   '第1パレット情報を16進数表示に変換して代入する
        ts2 = System.BitConverter.ToString(pal2(index)).Replace("-", " ")   '第2パレット情報を16進数表示に変換して代入する
        ts += "  "                                                          '第1パレットと第2パレットの間にスペースを開ける
        ts2 += " ]"

        ' With pal1 = {&H0F, &H16, &H27} and pal2 = {&H30, &H10, &H00} the appended text is "[ 0F
        ' 16 27  30 10 00 ]".
        Me.TxT_Spr_Bin.Text += ts
        Me.TxT_Spr_Bin.Text += ts2
    End Sub

    '****************************************************************************************************
    '使用されているパレットのラベルを表示する
    Private Sub En_Lbl_Show(ByVal index As Byte)
        ' Replaces the picture box contents with the six labels of set index and refills both
        ' palette combo boxes from the enemies that own slots.
        Me.Pic_EnPatten.Controls.Clear()
        Me.Cm_Pal1.Items.Clear()
        Me.Cm_Pal2.Items.Clear()
        For Each bclr As Windows.Forms.Label In Me.pattenGroup(index)
            Me.Pic_EnPatten.Controls.Add(bclr)
            If bclr.Tag.ToString = "Not Set Yet" Then
                Me.ToolTip.SetToolTip(bclr, "Not Used")
            Else
                ' The Tag holds the owner index here; en is left pointing at the last owner shown.
                en.Index = CByte(bclr.Tag)
                Me.ToolTip.SetToolTip(bclr, Hex(spriteBank(index, CInt(bclr.Name))) & " : " & en.Name)
                ' An enemy goes to the first combo box if its first palette row is set (not &HFF),
                ' otherwise to the second if that row is set; its name is added once per slot it
                ' owns.
                If en.Palette(0, 0) <> &HFF Then
                    Me.Cm_Pal1.Items.Add(en.Name)
                ElseIf en.Palette(1, 0) <> &HFF Then
                    Me.Cm_Pal2.Items.Add(en.Name)
                End If
            End If

        Next
    End Sub

    '****************************************************************************************************
    '第1及び第2パレットのパレットボタンにパレットカラーを出力する
    Private Sub En_Pal_Show(ByVal index As Byte)

        'ByteもしくはIndexOutOfRangeExceptionが投げられるが問題なし
        Try
            ' My.Resources.nes is read as three bytes per colour number, used as red, green and
            ' blue: number n uses bytes 3n, 3n + 1 and 3n + 2, e.g. 5 uses 15, 16, 17. A number
            ' whose bytes lie past the end raises IndexOutOfRangeException, and the button falls
            ' back to the system control colour.
            Pal11.BackColor = Color.FromArgb(My.Resources.nes(pal1(index)(0) * 3), My.Resources.nes(pal1(index)(0) * &H3 + 1), My.Resources.nes(pal1(index)(0) * &H3 + 2))
        Catch ex As System.IndexOutOfRangeException
            Pal11.BackColor = Drawing.SystemColors.Control
        End Try

        Try
            Pal12.BackColor = Color.FromArgb(My.Resources.nes(pal1(index)(1) * 3), My.Resources.nes(pal1(index)(1) * &H3 + 1), My.Resources.nes(pal1(index)(1) * &H3 + 2))
        Catch ex As System.IndexOutOfRangeException
            Pal12.BackColor = Drawing.SystemColors.Control
        End Try

        Try
            Pal13.BackColor = Color.FromArgb(My.Resources.nes(pal1(index)(2) * 3), My.Resources.nes(pal1(index)(2) * &H3 + 1), My.Resources.nes(pal1(index)(2) * &H3 + 2))
        Catch ex As System.IndexOutOfRangeException
            Pal13.BackColor = Drawing.SystemColors.Control
        End Try

        Try
            ' The same lookup for the three pal2 buttons.
            Pal21.BackColor = Color.FromArgb(My.Resources.nes(pal2(index)(0) * 3), My.Resources.nes(pal2(index)(0) * &H3 + 1), My.Resources.nes(pal2(index)(0) * &H3 + 2))
        Catch ex As System.IndexOutOfRangeException
            Pal21.BackColor = Drawing.SystemColors.Control
        End Try

        Try
            Pal22.BackColor = Color.FromArgb(My.Resources.nes(pal2(index)(1) * 3), My.Resources.nes(pal2(index)(1) * &H3 + 1), My.Resources.nes(pal2(index)(1) * &H3 + 2))
        Catch ex As System.IndexOutOfRangeException
            Pal22.BackColor = Drawing.SystemColors.Control
        End Try

        Try
            Pal23.BackColor = Color.FromArgb(My.Resources.nes(pal2(index)(2) * 3), My.Resources.nes(pal2(index)(2) * &H3 + 1), My.Resources.nes(pal2(index)(2) * &H3 + 2))
        Catch ex As System.IndexOutOfRangeException
            Pal23.BackColor = Drawing.SystemColors.Control
        End Try


    End Sub

    '****************************************************************************************************
    Private Sub Cmb_SortEn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_SortEn.SelectedIndexChanged
        ' Rebuilds the enemy list for the chosen filter: entry 0 lists every enemy 0–&H2F, and
        ' entries 1–7 list only enemies whose Tag has bit (entry − 1) set, e.g. entry 3 tests &H4.
        Me.LstView_Spr.Items.Clear()
        Dim i As Byte = 0
        Select Case Me.Cmb_SortEn.SelectedIndex
            Case 0
                Do
                    en.Index = i
                    ' The image index is the enemy number, which Btn_AddEn reads back as the enemy
                    ' to write.
                    Me.LstView_Spr.Items.Add(en.Name, CInt(i))
                    i += 1
                Loop While i <= &H2F
            Case 1
                Do
                    en.Index = i
                    If (en.Tag And &H1) <> &H0 Then
                        Me.LstView_Spr.Items.Add(en.Name, CInt(i))
                    End If
                    i += 1
                Loop While i <= &H2F
            Case 2
                Do
                    en.Index = i
                    If (en.Tag And &H2) <> &H0 Then
                        Me.LstView_Spr.Items.Add(en.Name, CInt(i))
                    End If
                    i += 1
                Loop While i <= &H2F
            Case 3
                Do
                    en.Index = i
                    If (en.Tag And &H4) <> &H0 Then
                        Me.LstView_Spr.Items.Add(en.Name, CInt(i))
                    End If
                    i += 1
                Loop While i <= &H2F
            Case 4
                Do
                    en.Index = i
                    If (en.Tag And &H8) <> &H0 Then
                        Me.LstView_Spr.Items.Add(en.Name, CInt(i))
                    End If
                    i += 1
                Loop While i <= &H2F
            Case 5
                Do
                    en.Index = i
                    If (en.Tag And &H10) <> &H0 Then
                        Me.LstView_Spr.Items.Add(en.Name, CInt(i))
                    End If
                    i += 1
                Loop While i <= &H2F
            Case 6
                Do
                    en.Index = i
                    If (en.Tag And &H20) <> &H0 Then
                        Me.LstView_Spr.Items.Add(en.Name, CInt(i))
                    End If
                    i += 1
                Loop While i <= &H2F
            Case 7
                Do
                    en.Index = i
                    If (en.Tag And &H40) <> &H0 Then
                        Me.LstView_Spr.Items.Add(en.Name, CInt(i))
                    End If
                    i += 1
                Loop While i <= &H2F
        End Select

    End Sub

    '****************************************************************************************************
    Private Sub Btn_AddEn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_AddEn.Click
        ' Writes the first selected enemy into the current set; with nothing selected the click
        ' does nothing.
        If LstView_Spr.SelectedItems.Count = 0 Then Exit Sub
        En_spritebank_Write(LstView_Spr.SelectedItems(0).ImageIndex, Sel_Index.SelectedIndex)
    End Sub

    '****************************************************************************************************
    Private Sub Btn_DelEn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_DelEn.Click
        ' Empties the current set: new unowned labels replace the old ones and all six values
        ' become zero, while pal1 and pal2 are kept.
        Pic_EnPatten.Controls.Clear()
        pattenGroup(Sel_Index.SelectedIndex) = New ArrayList
        For i As Integer = 0 To 5
            Dim lbl As New System.Windows.Forms.Label
            lbl.Tag = "Not Set Yet"
            lbl.Name = i.ToString
            lbl.Location = New Point(1, ((Me.Pic_EnPatten.Height \ 6) + 1) * CInt(lbl.Name))
            lbl.Size = New Size(Me.Pic_EnPatten.Width - 1, Me.Pic_EnPatten.Height \ 6)
            Me.pattenGroup(Sel_Index.SelectedIndex).Add(lbl)
            spriteBank(Sel_Index.SelectedIndex, i) = &H0
        Next
        ' Restarting the colour cycle makes the next enemy written start at DarkBlue.
        LbLColorCount = 0
        En_Txt_Out(Sel_Index.SelectedIndex)
        En_Pal_Txt_Out(Sel_Index.SelectedIndex)
        En_Lbl_Show(Sel_Index.SelectedIndex)
        En_Pal_Show(Sel_Index.SelectedIndex)
    End Sub

    '****************************************************************************************************
    Private Sub Sel_Index_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sel_Index.SelectedIndexChanged
        ' Rebuilds the chosen set from its bank values; edits to the values survive because
        ' spriteBank is kept, but owners and colours are worked out again.
        En_Buf_Load(Sel_Index.SelectedIndex)
        En_Lbl_Show(Sel_Index.SelectedIndex)
        En_Pal_Show(Sel_Index.SelectedIndex)
        En_Txt_Out(Sel_Index.SelectedIndex)
        En_Pal_Txt_Out(Sel_Index.SelectedIndex)
    End Sub

    '****************************************************************************************************
    'パレットタイル描画画面の大きさにあわせて、コントロールマップを更新する
    Private Sub SpriteBankSetting_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Only the current set's labels are laid out; the other sets get the current size when
        ' their labels are rebuilt.
        If IsInit Then
            For Each bclr As Windows.Forms.Label In Me.pattenGroup(Sel_Index.SelectedIndex)

                bclr.Location = New Point(1, ((Me.Pic_EnPatten.Height \ 6) + 1) * CInt(bclr.Name))
                bclr.Size = New Size(Me.Pic_EnPatten.Width - 1, Me.Pic_EnPatten.Height \ 6)
            Next
        End If
    End Sub

    '****************************************************************************************************
    'パレットボタンをクリックしたときの処理
    Private Sub Pal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pal11.Click, Pal12.Click, Pal13.Click, Pal21.Click, Pal22.Click, Pal23.Click
        ' A button's parent group box picks pal1 or pal2 and its Tag gives the entry 0–2; the
        ' dialog opens with the current value.
        Dim palnum As Byte = &H0
        Dim Pal As SelectPalette
        If DirectCast(sender, Button).Parent Is Gr_Pal1 Then
            Pal = New SelectPalette(pal1(Sel_Index.SelectedIndex)(CInt(DirectCast(sender, Button).Tag)))
        Else
            Pal = New SelectPalette(pal2(Sel_Index.SelectedIndex)(CInt(DirectCast(sender, Button).Tag)))
        End If
        Pal.ShowDialog()
        ' Values change only on OK; the text box is refreshed after either result.
        If Pal.DialogResult = Windows.Forms.DialogResult.OK Then
            palnum = Pal.Getpal
            If DirectCast(sender, Button).Parent Is Gr_Pal1 Then
                pal1(Sel_Index.SelectedIndex)(CInt(DirectCast(sender, Button).Tag)) = palnum
            ElseIf DirectCast(sender, Button).Parent Is Gr_Pal2 Then
                pal2(Sel_Index.SelectedIndex)(CInt(DirectCast(sender, Button).Tag)) = palnum
            End If
            Try
                ' If the chosen value has no colour in the resource, the exception skips
                ' En_Pal_Show and this button gets the system control colour.
                DirectCast(sender, Button).BackColor = Color.FromArgb(My.Resources.nes(palnum * 3), My.Resources.nes(palnum * &H3 + 1), My.Resources.nes(palnum * &H3 + 2))
                En_Pal_Show(Sel_Index.SelectedIndex)
            Catch ex As System.IndexOutOfRangeException
                DirectCast(sender, Button).BackColor = Drawing.SystemColors.Control
            End Try
        End If
        En_Pal_Txt_Out(Sel_Index.SelectedIndex)
    End Sub

    '****************************************************************************************************
    '第1パレットコンボボックスが変更された時の処理
    Private Sub Cm_Pal1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cm_Pal1.SelectedIndexChanged
        ' Finds the enemy by its displayed name with a linear search over 0–&H2F; the first enemy
        ' with that name wins.
        Dim i As Byte = 0
        Do
            en.Index = i
            If en.Name = Me.Cm_Pal1.SelectedItem.ToString Then
                Exit Do
            End If
            i += 1
        Loop While (i <= &H2F)
        ' Each palette row whose first byte is not &HFF is copied whole, so choosing an enemy can
        ' set pal1, pal2 or both; a row starting with &HFF leaves that palette as it was.
        If en.Palette(0, 0) <> &HFF Then
            pal1(Sel_Index.SelectedIndex)(0) = en.Palette(0, 0)
            Me.Pal11.BackColor = Color.FromArgb(My.Resources.nes(en.Palette(0, 0) * 3), My.Resources.nes(en.Palette(0, 0) * 3 + 1), My.Resources.nes(en.Palette(0, 0) * 3 + 2))
            pal1(Sel_Index.SelectedIndex)(1) = en.Palette(0, 1)
            Me.Pal12.BackColor = Color.FromArgb(My.Resources.nes(en.Palette(0, 1) * 3), My.Resources.nes(en.Palette(0, 1) * 3 + 1), My.Resources.nes(en.Palette(0, 1) * 3 + 2))
            pal1(Sel_Index.SelectedIndex)(2) = en.Palette(0, 2)
            Me.Pal13.BackColor = Color.FromArgb(My.Resources.nes(en.Palette(0, 2) * 3), My.Resources.nes(en.Palette(0, 2) * 3 + 1), My.Resources.nes(en.Palette(0, 2) * 3 + 2))
        End If
        If en.Palette(1, 0) <> &HFF Then
            pal2(Sel_Index.SelectedIndex)(0) = en.Palette(1, 0)
            Me.Pal21.BackColor = Color.FromArgb(My.Resources.nes(en.Palette(1, 0) * 3), My.Resources.nes(en.Palette(1, 0) * &H3 + 1), My.Resources.nes(en.Palette(1, 0) * &H3 + 2))
            pal2(Sel_Index.SelectedIndex)(1) = en.Palette(1, 1)
            Me.Pal22.BackColor = Color.FromArgb(My.Resources.nes(en.Palette(1, 1) * 3), My.Resources.nes(en.Palette(1, 1) * &H3 + 1), My.Resources.nes(en.Palette(1, 1) * &H3 + 2))
            pal2(Sel_Index.SelectedIndex)(2) = en.Palette(1, 2)
            Me.Pal23.BackColor = Color.FromArgb(My.Resources.nes(en.Palette(1, 2) * 3), My.Resources.nes(en.Palette(1, 2) * &H3 + 1), My.Resources.nes(en.Palette(1, 2) * &H3 + 2))
        End If
        ' En_Pal_Show colours all six buttons again from the arrays, catching out-of-range values.
        En_Pal_Show(Sel_Index.SelectedIndex)
        En_Pal_Txt_Out(Sel_Index.SelectedIndex)
    End Sub

    '****************************************************************************************************
    '第2パレットコンボボックスが変更された時の処理
    Private Sub Cm_Pal2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cm_Pal2.SelectedIndexChanged
        ' Same lookup and copying as for the first combo box, so either box copies both rows of
        ' the chosen enemy.
        Dim i As Byte = 0
        Do
            en.Index = i
            If en.Name = Me.Cm_Pal2.SelectedItem.ToString Then
                Exit Do
            End If
            i += 1
        Loop While (i <= &H2F)
        If en.Palette(0, 0) <> &HFF Then
            pal1(Sel_Index.SelectedIndex)(0) = en.Palette(0, 0)
            Me.Pal11.BackColor = Color.FromArgb(My.Resources.nes(en.Palette(0, 0) * 3), My.Resources.nes(en.Palette(0, 0) * &H3 + 1), My.Resources.nes(en.Palette(0, 0) * &H3 + 2))
            pal1(Sel_Index.SelectedIndex)(1) = en.Palette(0, 1)
            Me.Pal12.BackColor = Color.FromArgb(My.Resources.nes(en.Palette(0, 1) * 3), My.Resources.nes(en.Palette(0, 1) * &H3 + 1), My.Resources.nes(en.Palette(0, 1) * &H3 + 2))
            pal1(Sel_Index.SelectedIndex)(2) = en.Palette(0, 2)
            Me.Pal13.BackColor = Color.FromArgb(My.Resources.nes(en.Palette(0, 2) * 3), My.Resources.nes(en.Palette(0, 2) * &H3 + 1), My.Resources.nes(en.Palette(0, 2) * &H3 + 2))
        End If

        If en.Palette(1, 0) <> &HFF Then
            pal2(Sel_Index.SelectedIndex)(0) = en.Palette(1, 0)
            Me.Pal21.BackColor = Color.FromArgb(My.Resources.nes(en.Palette(1, 0) * 3), My.Resources.nes(en.Palette(1, 0) * &H3 + 1), My.Resources.nes(en.Palette(1, 0) * &H3 + 2))
            pal2(Sel_Index.SelectedIndex)(1) = en.Palette(1, 1)
            Me.Pal22.BackColor = Color.FromArgb(My.Resources.nes(en.Palette(1, 1) * 3), My.Resources.nes(en.Palette(1, 1) * &H3 + 1), My.Resources.nes(en.Palette(1, 1) * &H3 + 2))
            pal2(Sel_Index.SelectedIndex)(2) = en.Palette(1, 2)
            Me.Pal23.BackColor = Color.FromArgb(My.Resources.nes(en.Palette(1, 2) * 3), My.Resources.nes(en.Palette(1, 2) * &H3 + 1), My.Resources.nes(en.Palette(1, 2) * &H3 + 2))
        End If
        En_Pal_Show(Sel_Index.SelectedIndex)
        En_Pal_Txt_Out(Sel_Index.SelectedIndex)
    End Sub
End Class
