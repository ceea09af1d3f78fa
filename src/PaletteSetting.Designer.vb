<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PaletteSetting
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Tb_Buttons = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.TTp = New System.Windows.Forms.ToolTip(Me.components)
        Me.Num_frame = New System.Windows.Forms.NumericUpDown()
        Me.Lb_frame = New System.Windows.Forms.Label()
        Me.Num_cnt = New System.Windows.Forms.NumericUpDown()
        Me.Lb_cnt = New System.Windows.Forms.Label()
        Me.Gr_Anim1st = New System.Windows.Forms.GroupBox()
        Me.Gr_Anim2nd = New System.Windows.Forms.GroupBox()
        Me.Gr_Anim3rd = New System.Windows.Forms.GroupBox()
        Me.Gr_Anim4th = New System.Windows.Forms.GroupBox()
        Me.Chk_IsAnimate = New System.Windows.Forms.CheckBox()
        Me.P_nowPal = New System.Windows.Forms.Panel()
        Me.Cm_EditMode = New System.Windows.Forms.ComboBox()
        Me.Lb_editmode = New System.Windows.Forms.Label()
        Me.Tb_Buttons.SuspendLayout()
        CType(Me.Num_frame, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_cnt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tb_Buttons
        '
        Me.Tb_Buttons.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tb_Buttons.ColumnCount = 2
        Me.Tb_Buttons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Tb_Buttons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Tb_Buttons.Controls.Add(Me.OK_Button, 0, 0)
        Me.Tb_Buttons.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.Tb_Buttons.Location = New System.Drawing.Point(328, 268)
        Me.Tb_Buttons.Name = "Tb_Buttons"
        Me.Tb_Buttons.RowCount = 1
        Me.Tb_Buttons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Tb_Buttons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.Tb_Buttons.Size = New System.Drawing.Size(146, 27)
        Me.Tb_Buttons.TabIndex = 12
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'TTp
        '
        Me.TTp.AutomaticDelay = 300
        Me.TTp.AutoPopDelay = 3000
        Me.TTp.InitialDelay = 250
        Me.TTp.ReshowDelay = 60
        '
        'Num_frame
        '
        Me.Num_frame.Hexadecimal = True
        Me.Num_frame.Location = New System.Drawing.Point(412, 248)
        Me.Num_frame.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.Num_frame.Name = "Num_frame"
        Me.Num_frame.Size = New System.Drawing.Size(56, 19)
        Me.Num_frame.TabIndex = 11
        Me.TTp.SetToolTip(Me.Num_frame, "次のパレットを表示させるまでのフレーム数。　0でアニメーション無効。")
        '
        'Lb_frame
        '
        Me.Lb_frame.AutoSize = True
        Me.Lb_frame.Location = New System.Drawing.Point(400, 232)
        Me.Lb_frame.Name = "Lb_frame"
        Me.Lb_frame.Size = New System.Drawing.Size(69, 12)
        Me.Lb_frame.TabIndex = 10
        Me.Lb_frame.Text = "フレーム数(&F)"
        Me.TTp.SetToolTip(Me.Lb_frame, "次のパレットを表示させるまでのフレーム数。　0でアニメーション無効。")
        '
        'Num_cnt
        '
        Me.Num_cnt.Hexadecimal = True
        Me.Num_cnt.Location = New System.Drawing.Point(332, 248)
        Me.Num_cnt.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.Num_cnt.Name = "Num_cnt"
        Me.Num_cnt.Size = New System.Drawing.Size(56, 19)
        Me.Num_cnt.TabIndex = 9
        Me.TTp.SetToolTip(Me.Num_cnt, "パレットアニメーションで使用するパレットの枚数。 0でアニメーション無効。")
        '
        'Lb_cnt
        '
        Me.Lb_cnt.AutoSize = True
        Me.Lb_cnt.Location = New System.Drawing.Point(308, 232)
        Me.Lb_cnt.Name = "Lb_cnt"
        Me.Lb_cnt.Size = New System.Drawing.Size(78, 12)
        Me.Lb_cnt.TabIndex = 8
        Me.Lb_cnt.Text = "パレット枚数(&P)"
        Me.TTp.SetToolTip(Me.Lb_cnt, "パレットアニメーションで使用するパレットの枚数。 0でアニメーション無効。")
        '
        'Gr_Anim1st
        '
        Me.Gr_Anim1st.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gr_Anim1st.Location = New System.Drawing.Point(0, 80)
        Me.Gr_Anim1st.Name = "Gr_Anim1st"
        Me.Gr_Anim1st.Size = New System.Drawing.Size(120, 148)
        Me.Gr_Anim1st.TabIndex = 1
        Me.Gr_Anim1st.TabStop = False
        Me.Gr_Anim1st.Text = "第1パレット"
        '
        'Gr_Anim2nd
        '
        Me.Gr_Anim2nd.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gr_Anim2nd.Location = New System.Drawing.Point(120, 80)
        Me.Gr_Anim2nd.Name = "Gr_Anim2nd"
        Me.Gr_Anim2nd.Size = New System.Drawing.Size(120, 148)
        Me.Gr_Anim2nd.TabIndex = 2
        Me.Gr_Anim2nd.TabStop = False
        Me.Gr_Anim2nd.Text = "第2パレット"
        '
        'Gr_Anim3rd
        '
        Me.Gr_Anim3rd.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gr_Anim3rd.Location = New System.Drawing.Point(240, 80)
        Me.Gr_Anim3rd.Name = "Gr_Anim3rd"
        Me.Gr_Anim3rd.Size = New System.Drawing.Size(120, 148)
        Me.Gr_Anim3rd.TabIndex = 3
        Me.Gr_Anim3rd.TabStop = False
        Me.Gr_Anim3rd.Text = "第3パレット"
        '
        'Gr_Anim4th
        '
        Me.Gr_Anim4th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gr_Anim4th.Location = New System.Drawing.Point(360, 80)
        Me.Gr_Anim4th.Name = "Gr_Anim4th"
        Me.Gr_Anim4th.Size = New System.Drawing.Size(120, 148)
        Me.Gr_Anim4th.TabIndex = 4
        Me.Gr_Anim4th.TabStop = False
        Me.Gr_Anim4th.Text = "第4パレット"
        '
        'Chk_IsAnimate
        '
        Me.Chk_IsAnimate.AutoSize = True
        Me.Chk_IsAnimate.Location = New System.Drawing.Point(4, 276)
        Me.Chk_IsAnimate.Name = "Chk_IsAnimate"
        Me.Chk_IsAnimate.Size = New System.Drawing.Size(112, 16)
        Me.Chk_IsAnimate.TabIndex = 7
        Me.Chk_IsAnimate.Text = "アニメーションさせる"
        Me.Chk_IsAnimate.UseVisualStyleBackColor = True
        '
        'P_nowPal
        '
        Me.P_nowPal.Dock = System.Windows.Forms.DockStyle.Top
        Me.P_nowPal.Location = New System.Drawing.Point(0, 0)
        Me.P_nowPal.Name = "P_nowPal"
        Me.P_nowPal.Size = New System.Drawing.Size(480, 80)
        Me.P_nowPal.TabIndex = 0
        '
        'Cm_EditMode
        '
        Me.Cm_EditMode.FormattingEnabled = True
        Me.Cm_EditMode.Items.AddRange(New Object() {"クリックした場所にペースト", "クリックした場所の色を選択..."})
        Me.Cm_EditMode.Location = New System.Drawing.Point(132, 272)
        Me.Cm_EditMode.Name = "Cm_EditMode"
        Me.Cm_EditMode.Size = New System.Drawing.Size(192, 20)
        Me.Cm_EditMode.TabIndex = 6
        '
        'Lb_editmode
        '
        Me.Lb_editmode.AutoSize = True
        Me.Lb_editmode.BackColor = System.Drawing.SystemColors.Control
        Me.Lb_editmode.Location = New System.Drawing.Point(124, 256)
        Me.Lb_editmode.Name = "Lb_editmode"
        Me.Lb_editmode.Size = New System.Drawing.Size(65, 12)
        Me.Lb_editmode.TabIndex = 5
        Me.Lb_editmode.Text = "左クリック時："
        '
        'PaletteSetting
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(480, 302)
        Me.Controls.Add(Me.Chk_IsAnimate)
        Me.Controls.Add(Me.Cm_EditMode)
        Me.Controls.Add(Me.Num_frame)
        Me.Controls.Add(Me.Lb_cnt)
        Me.Controls.Add(Me.Lb_editmode)
        Me.Controls.Add(Me.Num_cnt)
        Me.Controls.Add(Me.Lb_frame)
        Me.Controls.Add(Me.Tb_Buttons)
        Me.Controls.Add(Me.Gr_Anim1st)
        Me.Controls.Add(Me.Gr_Anim2nd)
        Me.Controls.Add(Me.Gr_Anim3rd)
        Me.Controls.Add(Me.Gr_Anim4th)
        Me.Controls.Add(Me.P_nowPal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PaletteSetting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PaletteSetting"
        Me.Tb_Buttons.ResumeLayout(False)
        CType(Me.Num_frame, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_cnt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tb_Buttons As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents TTp As System.Windows.Forms.ToolTip
    Friend WithEvents Gr_Anim1st As System.Windows.Forms.GroupBox
    Friend WithEvents Gr_Anim2nd As System.Windows.Forms.GroupBox
    Friend WithEvents Gr_Anim3rd As System.Windows.Forms.GroupBox
    Friend WithEvents Gr_Anim4th As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_IsAnimate As System.Windows.Forms.CheckBox
    Friend WithEvents P_nowPal As System.Windows.Forms.Panel
    Friend WithEvents Cm_EditMode As System.Windows.Forms.ComboBox
    Friend WithEvents Num_frame As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lb_cnt As System.Windows.Forms.Label
    Friend WithEvents Lb_editmode As System.Windows.Forms.Label
    Friend WithEvents Num_cnt As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lb_frame As System.Windows.Forms.Label
End Class
