''' <summary>
''' Edits a palette block in Form1.buf at PaletteAdr, which holds a step count byte, a frame delay
''' byte and then palette bytes. The palette bytes are copied into palBuf on load and written back
''' only when OK is pressed. Pal_load builds one label per palette byte, and each label's TabIndex
''' is its palBuf index while its Name holds the value as text. The 32 live labels show indices
''' 0-31, and each animation step adds 16 labels from index 32 onward. When Chk_IsAnimate is
''' checked, a thread-pool timer fires every 16 ms, and every Pframe ticks it marshals SetBackColor
''' to the UI thread to show step _Pi in the first 16 live labels, cycling through Pcounter steps.
''' </summary>
Public Class PaletteSetting
	Private frameCounter As Integer = 0, _Color As Byte = 0

	''' <summary>
	''' Used as an inclusive upper bound, so palBuf has 97 entries and 97 bytes are copied each way;
	''' four steps of 16 end at index 95.
	''' </summary>
	Private Const PAL_BUF_Size As Byte = 96
	Public Shared PaletteAdr As Integer
	' パレット情報アドレス
	Public Shared PaletteAnimAdr As Integer
	' アニメーションパレットアドレス


	Private WithEvents nowPal As New ArrayList
	Private WithEvents animPal As New ArrayList

	Private palBuf As Byte()
	''' <summary>
	''' Pcounter is the number of animation steps, Pframe the timer ticks per step, and _Pi the step
	''' now shown.
	''' </summary>
	Private Pcounter, Pframe, _Pi As Byte

	Private TimerStats As System.Threading.Timer

	Delegate Sub AnimationTimerDelegate(ByVal o As Object)
	Private AnimTDelegate As New AnimationTimerDelegate(AddressOf AnimationTimer)
	Delegate Sub SetBackColorDelegate(ByVal c As Color)
	Private LblBkColorDelegate As New SetBackColorDelegate(AddressOf SetBackColor)

	Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
		Me.DialogResult = Windows.Forms.DialogResult.OK
		' データの反映
		Form1.buf(PaletteAdr) = Pcounter
		Form1.buf(PaletteAdr + 1) = Pframe
		For i = 0 To PAL_BUF_Size
			Form1.buf(PaletteAdr + 2 + i) = palBuf(i)
		Next
		Me.Close()
	End Sub

	Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
		Me.DialogResult = Windows.Forms.DialogResult.Cancel
		Me.Close()
	End Sub

	Private Sub PaletteSetting_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
		If Not TimerStats Is Nothing Then
			TimerStats.Dispose()
		End If
	End Sub

	Private Sub AnimationTimer(ByVal o As Object)
		Try
			frameCounter += 1
			' When Pframe is 0, this test passes on every tick, so the step advances every 16 ms.
			If frameCounter >= Pframe Then
				frameCounter = 0
				If Chk_IsAnimate.Checked Then
					' The timer runs off the UI thread, so label updates go through Invoke; the
					' colour argument is not used.
					Me.Invoke(LblBkColorDelegate, New Object() {Nothing})
				End If
				_Pi += 1
				If _Pi >= Pcounter Then
					_Pi = 0
				End If
			End If
		Catch ex As Exception

		End Try
	End Sub

	Private Sub SetBackColor(ByVal c As Color)
		For Each C_Lbl As Label In nowPal
			' nowPal is in TabIndex order, so index 16 starts the second row and only the first 16
			' labels animate. For example, _Pi = 2 gives label 5 the value palBuf(69).
			If C_Lbl.TabIndex = 16 Then
				Exit Sub
			End If
			C_Lbl.BackColor = Conv_Color(palBuf(_Pi * 16 + 32 + C_Lbl.TabIndex))
			' ツールチップ。
			TTp.SetToolTip(C_Lbl, Hex(palBuf(_Pi * 16 + 32 + C_Lbl.TabIndex)) & " : " & C_Lbl.BackColor.ToString)
		Next
	End Sub

	Private Function Conv_Color(ByVal a As Integer) As Color
		' Values 0-64 index RGB triplets in the nes resource. Larger values are masked to 0-63 and
		' drawn at alpha 64, so 143 shows a faint colour 15.
		If a <= 64 Then
			Return Color.FromArgb(My.Resources.nes(a * 3), My.Resources.nes(a * 3 + 1), My.Resources.nes(a * 3 + 2))
		Else
			a = a And 63
			Return Color.FromArgb(64, My.Resources.nes(a * 3), My.Resources.nes(a * 3 + 1), My.Resources.nes(a * 3 + 2))
		End If
	End Function

	Private Sub Pal_load()
		Me.SuspendLayout()
		P_nowPal.SuspendLayout()
		Gr_Anim1st.SuspendLayout()
		Gr_Anim2nd.SuspendLayout()
		Gr_Anim3rd.SuspendLayout()
		Gr_Anim4th.SuspendLayout()

		P_nowPal.Controls.Clear()
		Gr_Anim1st.Controls.Clear()
		Gr_Anim2nd.Controls.Clear()
		Gr_Anim3rd.Controls.Clear()
		Gr_Anim4th.Controls.Clear()
		' The old labels leave the tooltip and are disposed.
		For Each pal As ArrayList In {nowPal, animPal}
			For Each lbl As Label In pal
				TTp.SetToolTip(lbl, Nothing)
				lbl.Dispose()
			Next
		Next
		nowPal.Clear()
		animPal.Clear()

		Dim C_Lbl As Label
		For pr = 0 To 1
			For pn = 0 To 15
				C_Lbl = New Label
				' TabIndex doubles as the palBuf index and Name carries the byte, both of which
				' lbl_MouseUp relies on.
				C_Lbl.TabIndex = pr * 16 + pn
				C_Lbl.Name = palBuf(C_Lbl.TabIndex).ToString
				C_Lbl.BackColor = Conv_Color(palBuf(C_Lbl.TabIndex))

				' ツールチップ。
				TTp.SetToolTip(C_Lbl, Hex(palBuf(C_Lbl.TabIndex)) & " : " & C_Lbl.BackColor.ToString)

				C_Lbl.Location = New Point(pn * 30, 32 * pr)
				C_Lbl.Size = New Size(29, 30)
				C_Lbl.BringToFront()

				nowPal.Add(C_Lbl)
				AddHandler C_Lbl.MouseUp, AddressOf lbl_MouseUp
				P_nowPal.Controls.Add(nowPal(pr * 16 + pn))
			Next
		Next

		For pr = 0 To Pcounter - 1
			For pn = 0 To 15
				C_Lbl = New Label

				C_Lbl.TabIndex = pr * 16 + pn + 32
				C_Lbl.Name = palBuf(C_Lbl.TabIndex).ToString
				C_Lbl.BackColor = Conv_Color(palBuf(C_Lbl.TabIndex))

				' ツールチップ。
				TTp.SetToolTip(C_Lbl, Hex(palBuf(C_Lbl.TabIndex)) & " : " & C_Lbl.BackColor.ToString)
				' pn And 3 gives the column within each group of four, and each step sits one 32
				' px row lower.
				C_Lbl.Location = New Point((pn And 3) * 29 + 3, pr * 32 + 15)
				C_Lbl.Size = New Size(26, 26)
				C_Lbl.BringToFront()

				animPal.Add(C_Lbl)
				AddHandler C_Lbl.MouseUp, AddressOf lbl_MouseUp
				Select Case pn
					Case Is < 4
						Gr_Anim1st.Controls.Add(animPal(pr * 16 + pn))
					Case 4 To 7
						Gr_Anim2nd.Controls.Add(animPal(pr * 16 + pn))
					Case 8 To 11
						Gr_Anim3rd.Controls.Add(animPal(pr * 16 + pn))
					Case Is >= 12
						Gr_Anim4th.Controls.Add(animPal(pr * 16 + pn))
				End Select
			Next
		Next

		Me.ResumeLayout(False)
		P_nowPal.ResumeLayout(False)
		Gr_Anim1st.ResumeLayout(False)
		Gr_Anim2nd.ResumeLayout(False)
		Gr_Anim3rd.ResumeLayout(False)
		Gr_Anim4th.ResumeLayout(False)

	End Sub

	Private Sub lbl_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
		Dim AfterColor As Byte = 0
		If e.Button = MouseButtons.Left Then
			' 左クリック
			Select Case Cm_EditMode.SelectedIndex
				Case 0
					' 描画モード
					If _Color <> 0 Then
						AfterColor = _Color
					End If
				Case 1
					' スポイトモード
					Dim sp As New SelectPalette(CType(CType(sender, Label).Name, Byte))
					If sp.ShowDialog() = Windows.Forms.DialogResult.OK Then
						AfterColor = sp.Getpal
					Else
						Exit Sub
					End If
			End Select

		ElseIf e.Button = MouseButtons.Right Then
			' A right click picks the clicked label's value as the drawing colour and switches to
			' drawing mode.
			_Color = CType(CType(sender, Label).Name, Byte)
			Lb_editmode.BackColor = Conv_Color(_Color)
			Cm_EditMode.SelectedIndex = 0
			Exit Sub
		Else
			' Other buttons leave the colour unchanged.
			Exit Sub
		End If

		' The edit stays in palBuf until OK copies it to Form1.buf.
		CType(sender, Label).Name = AfterColor.ToString
		CType(sender, Label).BackColor = Conv_Color(AfterColor)

		palBuf(CType(sender, Label).TabIndex) = AfterColor
	End Sub

	Private Sub PaletteSetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		ReDim palBuf(PAL_BUF_Size)

		For i = 0 To PAL_BUF_Size
			palBuf(i) = Form1.buf(PaletteAdr + i + 2)
		Next

		Cm_EditMode.SelectedIndex = 1

		Pcounter = Form1.buf(PaletteAdr)
		Pframe = Form1.buf(PaletteAdr + 1)
		Num_frame.Value = Form1.buf(PaletteAdr + 1)
		' Setting these values can raise their ValueChanged handlers, and Num_cnt's handler calls
		' Pal_load, which needs palBuf and Pcounter to be set first.
		Num_cnt.Value = Form1.buf(PaletteAdr)

		Pal_load()
	End Sub

	Private Sub Num_cnt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Num_cnt.ValueChanged
		If Not TimerStats Is Nothing Then
			TimerStats.Dispose()
			' Unchecking raises Chk_IsAnimate_CheckedChanged, which resets the counters and
			' redraws.
			Chk_IsAnimate.Checked = False
		End If

		Pcounter = Num_cnt.Value
		Pal_load()
		frameCounter = 0
		' The step index is reset so that it stays below the new Pcounter.
		_Pi = 0
	End Sub

	Private Sub Num_frame_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Num_frame.ValueChanged
		Pframe = Num_frame.Value
		frameCounter = 0
		_Pi = 0
	End Sub

	Private Sub Chk_IsAnimate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_IsAnimate.CheckedChanged
		If Chk_IsAnimate.Checked = True Then
			' The timer has a due time of 0 and a period of 16 ms, and its callback runs on a
			' thread-pool thread.
			TimerStats = New System.Threading.Timer(AddressOf AnimationTimer, Nothing, 0, 16)
		Else
			TimerStats.Dispose()
			frameCounter = 0
			_Pi = 0
			' The labels are rebuilt from palBuf to restore the live colours that the animation
			' overwrote.
			Pal_load()
		End If
	End Sub
End Class
