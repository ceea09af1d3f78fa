<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SpriteBankSetting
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SpriteBankSetting))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Sel_Index = New System.Windows.Forms.ComboBox()
        Me.Img_Enemy = New System.Windows.Forms.ImageList(Me.components)
        Me.TxT_Spr_Bin = New System.Windows.Forms.TextBox()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Gr_Pal1 = New System.Windows.Forms.GroupBox()
        Me.Cm_Pal1 = New System.Windows.Forms.ComboBox()
        Me.Pal13 = New System.Windows.Forms.Button()
        Me.Pal12 = New System.Windows.Forms.Button()
        Me.Pal11 = New System.Windows.Forms.Button()
        Me.Gr_Pal2 = New System.Windows.Forms.GroupBox()
        Me.Cm_Pal2 = New System.Windows.Forms.ComboBox()
        Me.Pal23 = New System.Windows.Forms.Button()
        Me.Pal22 = New System.Windows.Forms.Button()
        Me.Pal21 = New System.Windows.Forms.Button()
        Me.Pic_EnPatten = New System.Windows.Forms.PictureBox()
        Me.Btn_AddEn = New System.Windows.Forms.Button()
        Me.Btn_DelEn = New System.Windows.Forms.Button()
        Me.Cmb_SortEn = New System.Windows.Forms.ComboBox()
        Me.LstView_Spr = New System.Windows.Forms.ListView()
        Me.SpCn_Spr = New System.Windows.Forms.SplitContainer()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Gr_Pal1.SuspendLayout()
        Me.Gr_Pal2.SuspendLayout()
        CType(Me.Pic_EnPatten, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SpCn_Spr.Panel1.SuspendLayout()
        Me.SpCn_Spr.Panel2.SuspendLayout()
        Me.SpCn_Spr.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(325, 274)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 0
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
        'Sel_Index
        '
        Me.Sel_Index.FormattingEnabled = True
        Me.Sel_Index.Items.AddRange(New Object() {"+00", "+12", "+24", "+36", "+48", "+5A", "+6C", "+7E", "+90", "+A2", "+B4", "+C6", "+D8", "+EA"})
        Me.Sel_Index.Location = New System.Drawing.Point(8, 8)
        Me.Sel_Index.Name = "Sel_Index"
        Me.Sel_Index.Size = New System.Drawing.Size(104, 20)
        Me.Sel_Index.TabIndex = 0
        '
        'Img_Enemy
        '
        Me.Img_Enemy.ImageStream = CType(resources.GetObject("Img_Enemy.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Img_Enemy.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Img_Enemy.Images.SetKeyName(0, "R2_00_01_02_エビ.png")
        Me.Img_Enemy.Images.SetKeyName(1, "R2_03_04_M-445.png")
        Me.Img_Enemy.Images.SetKeyName(2, "R2_07_08_カニ.png")
        Me.Img_Enemy.Images.SetKeyName(3, "R2_0A_ヤドカリ.png")
        Me.Img_Enemy.Images.SetKeyName(4, "R2_0C_カエル.png")
        Me.Img_Enemy.Images.SetKeyName(5, "R2_0F_10_アンコウ.png")
        Me.Img_Enemy.Images.SetKeyName(6, "R2_11_リフト.png")
        Me.Img_Enemy.Images.SetKeyName(7, "R2_12_落下ブロック.png")
        Me.Img_Enemy.Images.SetKeyName(8, "R2_14_15_レーザー.png")
        Me.Img_Enemy.Images.SetKeyName(9, "R2_16_バットン.png")
        Me.Img_Enemy.Images.SetKeyName(10, "R2_17_ロビット.png")
        Me.Img_Enemy.Images.SetKeyName(11, "R2_19_1A_1C_フレンダー.png")
        Me.Img_Enemy.Images.SetKeyName(12, "R2_1D_モンキング.png")
        Me.Img_Enemy.Images.SetKeyName(13, "R2_1E_1F_20_クック.png")
        Me.Img_Enemy.Images.SetKeyName(14, "R2_テリー.png")
        Me.Img_Enemy.Images.SetKeyName(15, "R2_チャンキーメーカー.png")
        Me.Img_Enemy.Images.SetKeyName(16, "R2_ピエロボット.png")
        Me.Img_Enemy.Images.SetKeyName(17, "R2_フライボーイ.png")
        Me.Img_Enemy.Images.SetKeyName(18, "R2_壊せるブロック.PNG")
        Me.Img_Enemy.Images.SetKeyName(19, "R2_トゲプレス.png")
        Me.Img_Enemy.Images.SetKeyName(20, "R2_ブロッキー.png")
        Me.Img_Enemy.Images.SetKeyName(21, "R2_ネオメットール.png")
        Me.Img_Enemy.Images.SetKeyName(22, "R2_マタサブロウ.png")
        Me.Img_Enemy.Images.SetKeyName(23, "R2_37_38_39_ピピ.png")
        Me.Img_Enemy.Images.SetKeyName(24, "R2_カミナリゴロー.png")
        Me.Img_Enemy.Images.SetKeyName(25, "R2_ゴブリン.PNG")
        Me.Img_Enemy.Images.SetKeyName(26, "R2_プチゴブリン.png")
        Me.Img_Enemy.Images.SetKeyName(27, "R2_スプリンガー.png")
        Me.Img_Enemy.Images.SetKeyName(28, "R2_モール.png")
        Me.Img_Enemy.Images.SetKeyName(29, "R2_ショットマン.png")
        Me.Img_Enemy.Images.SetKeyName(30, "R2_スナイパーアーマー.png")
        Me.Img_Enemy.Images.SetKeyName(31, "R2_スナイパージョー.png")
        Me.Img_Enemy.Images.SetKeyName(32, "R2_スクワーム.png")
        Me.Img_Enemy.Images.SetKeyName(33, "R2_消えるブロック.png")
        Me.Img_Enemy.Images.SetKeyName(34, "R2_メカドラゴン.png")
        Me.Img_Enemy.Images.SetKeyName(35, "R2_ピコピコ君.png")
        Me.Img_Enemy.Images.SetKeyName(36, "R2_ブービームトラップ.png")
        Me.Img_Enemy.Images.SetKeyName(37, "R2_ビッグフィッシュ.png")
        Me.Img_Enemy.Images.SetKeyName(38, "R2_溶解液.png")
        Me.Img_Enemy.Images.SetKeyName(39, "R2_水しぶき.png")
        Me.Img_Enemy.Images.SetKeyName(40, "R2_ヒートマン.png")
        Me.Img_Enemy.Images.SetKeyName(41, "R2_エアーマン.png")
        Me.Img_Enemy.Images.SetKeyName(42, "R2_ウッドマン.png")
        Me.Img_Enemy.Images.SetKeyName(43, "R2_バブルマン.png")
        Me.Img_Enemy.Images.SetKeyName(44, "R2_クイックマン.png")
        Me.Img_Enemy.Images.SetKeyName(45, "R2_フラッシュマン.png")
        Me.Img_Enemy.Images.SetKeyName(46, "R2_メタルマン.png")
        Me.Img_Enemy.Images.SetKeyName(47, "R2_クラッシュマン.png")
        '
        'TxT_Spr_Bin
        '
        Me.TxT_Spr_Bin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxT_Spr_Bin.Location = New System.Drawing.Point(120, 8)
        Me.TxT_Spr_Bin.Name = "TxT_Spr_Bin"
        Me.TxT_Spr_Bin.ReadOnly = True
        Me.TxT_Spr_Bin.Size = New System.Drawing.Size(347, 19)
        Me.TxT_Spr_Bin.TabIndex = 1
        '
        'ToolTip
        '
        Me.ToolTip.AutoPopDelay = 5000
        Me.ToolTip.InitialDelay = 200
        Me.ToolTip.ReshowDelay = 100
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'Gr_Pal1
        '
        Me.Gr_Pal1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Gr_Pal1.Controls.Add(Me.Cm_Pal1)
        Me.Gr_Pal1.Controls.Add(Me.Pal13)
        Me.Gr_Pal1.Controls.Add(Me.Pal12)
        Me.Gr_Pal1.Controls.Add(Me.Pal11)
        Me.Gr_Pal1.Location = New System.Drawing.Point(4, 266)
        Me.Gr_Pal1.Name = "Gr_Pal1"
        Me.Gr_Pal1.Size = New System.Drawing.Size(104, 40)
        Me.Gr_Pal1.TabIndex = 2
        Me.Gr_Pal1.TabStop = False
        Me.Gr_Pal1.Text = "第1パレット"
        '
        'Cm_Pal1
        '
        Me.Cm_Pal1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cm_Pal1.DropDownWidth = 300
        Me.Cm_Pal1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cm_Pal1.FormattingEnabled = True
        Me.Cm_Pal1.Location = New System.Drawing.Point(8, 16)
        Me.Cm_Pal1.Name = "Cm_Pal1"
        Me.Cm_Pal1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cm_Pal1.Size = New System.Drawing.Size(20, 23)
        Me.Cm_Pal1.TabIndex = 0
        '
        'Pal13
        '
        Me.Pal13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pal13.Location = New System.Drawing.Point(76, 16)
        Me.Pal13.Name = "Pal13"
        Me.Pal13.Size = New System.Drawing.Size(24, 24)
        Me.Pal13.TabIndex = 3
        Me.Pal13.Tag = "2"
        Me.Pal13.UseVisualStyleBackColor = True
        '
        'Pal12
        '
        Me.Pal12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pal12.Location = New System.Drawing.Point(52, 16)
        Me.Pal12.Name = "Pal12"
        Me.Pal12.Size = New System.Drawing.Size(24, 24)
        Me.Pal12.TabIndex = 2
        Me.Pal12.Tag = "1"
        Me.Pal12.UseVisualStyleBackColor = True
        '
        'Pal11
        '
        Me.Pal11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pal11.Location = New System.Drawing.Point(28, 16)
        Me.Pal11.Name = "Pal11"
        Me.Pal11.Size = New System.Drawing.Size(24, 24)
        Me.Pal11.TabIndex = 1
        Me.Pal11.Tag = "0"
        Me.Pal11.UseVisualStyleBackColor = True
        '
        'Gr_Pal2
        '
        Me.Gr_Pal2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Gr_Pal2.Controls.Add(Me.Cm_Pal2)
        Me.Gr_Pal2.Controls.Add(Me.Pal23)
        Me.Gr_Pal2.Controls.Add(Me.Pal22)
        Me.Gr_Pal2.Controls.Add(Me.Pal21)
        Me.Gr_Pal2.Location = New System.Drawing.Point(116, 266)
        Me.Gr_Pal2.Name = "Gr_Pal2"
        Me.Gr_Pal2.Size = New System.Drawing.Size(104, 40)
        Me.Gr_Pal2.TabIndex = 3
        Me.Gr_Pal2.TabStop = False
        Me.Gr_Pal2.Text = "第2パレット"
        '
        'Cm_Pal2
        '
        Me.Cm_Pal2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cm_Pal2.DropDownWidth = 300
        Me.Cm_Pal2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cm_Pal2.Location = New System.Drawing.Point(8, 16)
        Me.Cm_Pal2.Name = "Cm_Pal2"
        Me.Cm_Pal2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cm_Pal2.Size = New System.Drawing.Size(20, 23)
        Me.Cm_Pal2.TabIndex = 0
        '
        'Pal23
        '
        Me.Pal23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pal23.Location = New System.Drawing.Point(76, 16)
        Me.Pal23.Name = "Pal23"
        Me.Pal23.Size = New System.Drawing.Size(24, 24)
        Me.Pal23.TabIndex = 3
        Me.Pal23.Tag = "2"
        Me.Pal23.UseVisualStyleBackColor = True
        '
        'Pal22
        '
        Me.Pal22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pal22.Location = New System.Drawing.Point(52, 16)
        Me.Pal22.Name = "Pal22"
        Me.Pal22.Size = New System.Drawing.Size(24, 24)
        Me.Pal22.TabIndex = 2
        Me.Pal22.Tag = "1"
        Me.Pal22.UseVisualStyleBackColor = True
        '
        'Pal21
        '
        Me.Pal21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pal21.Location = New System.Drawing.Point(28, 16)
        Me.Pal21.Name = "Pal21"
        Me.Pal21.Size = New System.Drawing.Size(24, 24)
        Me.Pal21.TabIndex = 1
        Me.Pal21.Tag = "0"
        Me.Pal21.UseVisualStyleBackColor = True
        '
        'Pic_EnPatten
        '
        Me.Pic_EnPatten.BackColor = System.Drawing.Color.White
        Me.Pic_EnPatten.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pic_EnPatten.Dock = System.Windows.Forms.DockStyle.Right
        Me.Pic_EnPatten.Location = New System.Drawing.Point(86, 0)
        Me.Pic_EnPatten.Name = "Pic_EnPatten"
        Me.Pic_EnPatten.Size = New System.Drawing.Size(134, 230)
        Me.Pic_EnPatten.TabIndex = 0
        Me.Pic_EnPatten.TabStop = False
        '
        'Btn_AddEn
        '
        Me.Btn_AddEn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_AddEn.Location = New System.Drawing.Point(2, 169)
        Me.Btn_AddEn.Name = "Btn_AddEn"
        Me.Btn_AddEn.Size = New System.Drawing.Size(82, 23)
        Me.Btn_AddEn.TabIndex = 0
        Me.Btn_AddEn.Text = "追加(&A)"
        Me.Btn_AddEn.UseVisualStyleBackColor = True
        '
        'Btn_DelEn
        '
        Me.Btn_DelEn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_DelEn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_DelEn.Location = New System.Drawing.Point(2, 201)
        Me.Btn_DelEn.Name = "Btn_DelEn"
        Me.Btn_DelEn.Size = New System.Drawing.Size(82, 23)
        Me.Btn_DelEn.TabIndex = 1
        Me.Btn_DelEn.Text = "クリア(&C)"
        Me.Btn_DelEn.UseVisualStyleBackColor = True
        '
        'Cmb_SortEn
        '
        Me.Cmb_SortEn.Dock = System.Windows.Forms.DockStyle.Top
        Me.Cmb_SortEn.FormattingEnabled = True
        Me.Cmb_SortEn.Items.AddRange(New Object() {"すべて", "配置しやすいもの", "小型の雑魚敵", "中型の雑魚敵", "大型の雑魚敵", "仕掛け", "中ボス等、配置しにくいもの", "8大ボス陣"})
        Me.Cmb_SortEn.Location = New System.Drawing.Point(0, 0)
        Me.Cmb_SortEn.Name = "Cmb_SortEn"
        Me.Cmb_SortEn.Size = New System.Drawing.Size(247, 20)
        Me.Cmb_SortEn.TabIndex = 0
        '
        'LstView_Spr
        '
        Me.LstView_Spr.BackColor = System.Drawing.Color.White
        Me.LstView_Spr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstView_Spr.HideSelection = False
        Me.LstView_Spr.LargeImageList = Me.Img_Enemy
        Me.LstView_Spr.Location = New System.Drawing.Point(0, 20)
        Me.LstView_Spr.MultiSelect = False
        Me.LstView_Spr.Name = "LstView_Spr"
        Me.LstView_Spr.Size = New System.Drawing.Size(247, 210)
        Me.LstView_Spr.SmallImageList = Me.Img_Enemy
        Me.LstView_Spr.TabIndex = 1
        Me.LstView_Spr.UseCompatibleStateImageBehavior = False
        '
        'SpCn_Spr
        '
        Me.SpCn_Spr.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SpCn_Spr.Location = New System.Drawing.Point(4, 32)
        Me.SpCn_Spr.Name = "SpCn_Spr"
        Me.SpCn_Spr.Size = New System.Drawing.Size(471, 230)
        Me.SpCn_Spr.SplitterDistance = 247
        Me.SpCn_Spr.TabIndex = 1
        '
        'SpCn_Spr.Panel1
        '
        Me.SpCn_Spr.Panel1.Controls.Add(Me.LstView_Spr)
        Me.SpCn_Spr.Panel1.Controls.Add(Me.Cmb_SortEn)
        Me.SpCn_Spr.Panel1MinSize = 150
        '
        'SpCn_Spr.Panel2
        '
        Me.SpCn_Spr.Panel2.Controls.Add(Me.Btn_DelEn)
        Me.SpCn_Spr.Panel2.Controls.Add(Me.Btn_AddEn)
        Me.SpCn_Spr.Panel2.Controls.Add(Me.Pic_EnPatten)
        Me.SpCn_Spr.Panel2MinSize = 220
        '
        'SpriteBankSetting
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(478, 309)
        Me.Controls.Add(Me.TxT_Spr_Bin)
        Me.Controls.Add(Me.Sel_Index)
        Me.Controls.Add(Me.SpCn_Spr)
        Me.Controls.Add(Me.Gr_Pal1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Gr_Pal2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(389, 171)
        Me.Name = "SpriteBankSetting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "スプライトバンクセットの設定"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Gr_Pal1.ResumeLayout(False)
        Me.Gr_Pal2.ResumeLayout(False)
        CType(Me.Pic_EnPatten, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SpCn_Spr.Panel1.ResumeLayout(False)
        Me.SpCn_Spr.Panel2.ResumeLayout(False)
        Me.SpCn_Spr.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Sel_Index As System.Windows.Forms.ComboBox
    Friend WithEvents TxT_Spr_Bin As System.Windows.Forms.TextBox
    Friend WithEvents Img_Enemy As System.Windows.Forms.ImageList
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Gr_Pal1 As System.Windows.Forms.GroupBox
    Friend WithEvents Pal13 As System.Windows.Forms.Button
    Friend WithEvents Pal12 As System.Windows.Forms.Button
    Friend WithEvents Pal11 As System.Windows.Forms.Button
    Friend WithEvents Cm_Pal1 As System.Windows.Forms.ComboBox
    Friend WithEvents Gr_Pal2 As System.Windows.Forms.GroupBox
    Friend WithEvents Cm_Pal2 As System.Windows.Forms.ComboBox
    Friend WithEvents Pal23 As System.Windows.Forms.Button
    Friend WithEvents Pal22 As System.Windows.Forms.Button
    Friend WithEvents Pal21 As System.Windows.Forms.Button
    Friend WithEvents Pic_EnPatten As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_AddEn As System.Windows.Forms.Button
    Friend WithEvents Btn_DelEn As System.Windows.Forms.Button
    Friend WithEvents Cmb_SortEn As System.Windows.Forms.ComboBox
    Friend WithEvents LstView_Spr As System.Windows.Forms.ListView
    Friend WithEvents SpCn_Spr As System.Windows.Forms.SplitContainer
End Class
