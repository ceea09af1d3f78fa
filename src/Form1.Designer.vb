<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.romOpen = New System.Windows.Forms.OpenFileDialog()
        Me.stgsel = New System.Windows.Forms.ComboBox()
        Me.Tab = New System.Windows.Forms.TabControl()
        Me.Tab_Stg = New System.Windows.Forms.TabPage()
        Me.SpCn_Stage = New System.Windows.Forms.SplitContainer()
        Me.Gr_Scr = New System.Windows.Forms.GroupBox()
        Me.num_ShutterPal = New System.Windows.Forms.NumericUpDown()
        Me.Lbl_ShutterY = New System.Windows.Forms.Label()
        Me.lbl_ShutterPal = New System.Windows.Forms.Label()
        Me.num_Boss = New System.Windows.Forms.NumericUpDown()
        Me.lbl_Boss = New System.Windows.Forms.Label()
        Me.Num_ShutterY = New System.Windows.Forms.NumericUpDown()
        Me.num_Shutter = New System.Windows.Forms.NumericUpDown()
        Me.lbl_Shutter = New System.Windows.Forms.Label()
        Me.RB_IsScroll = New System.Windows.Forms.RadioButton()
        Me.TxT_Scr = New System.Windows.Forms.TextBox()
        Me.Lb_Ypos = New System.Windows.Forms.Label()
        Me.num_Ypos3 = New System.Windows.Forms.NumericUpDown()
        Me.num_Ypos1 = New System.Windows.Forms.NumericUpDown()
        Me.num_Ypos2 = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Cnt3 = New System.Windows.Forms.NumericUpDown()
        Me.Cnt2 = New System.Windows.Forms.NumericUpDown()
        Me.lbl_cnt3 = New System.Windows.Forms.Label()
        Me.lbl_cnt2 = New System.Windows.Forms.Label()
        Me.Pn_Scroll = New System.Windows.Forms.Panel()
        Me.Gr_Sprite = New System.Windows.Forms.GroupBox()
        Me.Lst_En = New System.Windows.Forms.ListView()
        Me.Img_Enemy = New System.Windows.Forms.ImageList(Me.components)
        Me.Btn_Setting = New System.Windows.Forms.Button()
        Me.Txt_Spr = New System.Windows.Forms.TextBox()
        Me.LbL_SpriteIndex = New System.Windows.Forms.Label()
        Me.num_SprBankSet = New System.Windows.Forms.NumericUpDown()
        Me.RB_IsSprite = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Lb_Chip2 = New System.Windows.Forms.Label()
        Me.Lb_Chip1 = New System.Windows.Forms.Label()
        Me.Cm_Chip2 = New System.Windows.Forms.ComboBox()
        Me.Cm_Chip1 = New System.Windows.Forms.ComboBox()
        Me.Btn_StgPal = New System.Windows.Forms.Button()
        Me.Lb_stg = New System.Windows.Forms.Label()
        Me.Tab_Palam = New System.Windows.Forms.TabPage()
        Me.Menustr = New System.Windows.Forms.MenuStrip()
        Me.M_File = New System.Windows.Forms.ToolStripMenuItem()
        Me.M_F_Open = New System.Windows.Forms.ToolStripMenuItem()
        Me.M_F_OverWrite = New System.Windows.Forms.ToolStripMenuItem()
        Me.M_F_Midi = New System.Windows.Forms.ToolStripMenuItem()
        Me.Vis = New System.Windows.Forms.PictureBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Tab.SuspendLayout()
        Me.Tab_Stg.SuspendLayout()
        Me.SpCn_Stage.Panel1.SuspendLayout()
        Me.SpCn_Stage.Panel2.SuspendLayout()
        Me.SpCn_Stage.SuspendLayout()
        Me.Gr_Scr.SuspendLayout()
        CType(Me.num_ShutterPal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_Boss, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_ShutterY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_Shutter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_Ypos3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_Ypos1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_Ypos2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cnt3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cnt2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gr_Sprite.SuspendLayout()
        CType(Me.num_SprBankSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Tab_Palam.SuspendLayout()
        Me.Menustr.SuspendLayout()
        CType(Me.Vis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'romOpen
        '
        Me.romOpen.FileName = "openFileDialog1"
        '
        'stgsel
        '
        Me.stgsel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.stgsel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.stgsel.FormattingEnabled = True
        Me.stgsel.Items.AddRange(New Object() {"00. ヒートマンステージ", "01. エアーマンステージ", "02. ウッドマンステージ", "03. バブルマンステージ", "04. クイックマンステージ", "05. フラッシュマンステージ", "06. メタルマンステージ", "07. クラッシュマンステージ", "08. Dr.ワイリーステージ1", "09. Dr.ワイリーステージ2", "0A. Dr.ワイリーステージ3", "0B. Dr.ワイリーステージ4", "0C. Dr.ワイリーステージ5", "0D. Dr.ワイリーステージ6"})
        Me.stgsel.Location = New System.Drawing.Point(4, 20)
        Me.stgsel.Name = "stgsel"
        Me.stgsel.Size = New System.Drawing.Size(553, 20)
        Me.stgsel.TabIndex = 1
        '
        'Tab
        '
        Me.Tab.Controls.Add(Me.Tab_Stg)
        Me.Tab.Controls.Add(Me.Tab_Palam)
        Me.Tab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tab.Location = New System.Drawing.Point(0, 24)
        Me.Tab.Name = "Tab"
        Me.Tab.SelectedIndex = 0
        Me.Tab.Size = New System.Drawing.Size(577, 666)
        Me.Tab.TabIndex = 1
        '
        'Tab_Stg
        '
        Me.Tab_Stg.Controls.Add(Me.SpCn_Stage)
        Me.Tab_Stg.Controls.Add(Me.Panel1)
        Me.Tab_Stg.Location = New System.Drawing.Point(4, 21)
        Me.Tab_Stg.Name = "Tab_Stg"
        Me.Tab_Stg.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_Stg.Size = New System.Drawing.Size(569, 641)
        Me.Tab_Stg.TabIndex = 0
        Me.Tab_Stg.Text = "ステージ設定"
        Me.Tab_Stg.UseVisualStyleBackColor = True
        '
        'SpCn_Stage
        '
        Me.SpCn_Stage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SpCn_Stage.Location = New System.Drawing.Point(3, 83)
        Me.SpCn_Stage.Name = "SpCn_Stage"
        Me.SpCn_Stage.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SpCn_Stage.Panel1
        '
        Me.SpCn_Stage.Panel1.Controls.Add(Me.Gr_Scr)
        Me.SpCn_Stage.Panel1MinSize = 296
        '
        'SpCn_Stage.Panel2
        '
        Me.SpCn_Stage.Panel2.Controls.Add(Me.Gr_Sprite)
        Me.SpCn_Stage.Size = New System.Drawing.Size(563, 555)
        Me.SpCn_Stage.SplitterDistance = 296
        Me.SpCn_Stage.TabIndex = 1
        '
        'Gr_Scr
        '
        Me.Gr_Scr.Controls.Add(Me.num_ShutterPal)
        Me.Gr_Scr.Controls.Add(Me.Lbl_ShutterY)
        Me.Gr_Scr.Controls.Add(Me.lbl_ShutterPal)
        Me.Gr_Scr.Controls.Add(Me.num_Boss)
        Me.Gr_Scr.Controls.Add(Me.lbl_Boss)
        Me.Gr_Scr.Controls.Add(Me.Num_ShutterY)
        Me.Gr_Scr.Controls.Add(Me.num_Shutter)
        Me.Gr_Scr.Controls.Add(Me.lbl_Shutter)
        Me.Gr_Scr.Controls.Add(Me.RB_IsScroll)
        Me.Gr_Scr.Controls.Add(Me.TxT_Scr)
        Me.Gr_Scr.Controls.Add(Me.Lb_Ypos)
        Me.Gr_Scr.Controls.Add(Me.num_Ypos3)
        Me.Gr_Scr.Controls.Add(Me.num_Ypos1)
        Me.Gr_Scr.Controls.Add(Me.num_Ypos2)
        Me.Gr_Scr.Controls.Add(Me.Label1)
        Me.Gr_Scr.Controls.Add(Me.Cnt3)
        Me.Gr_Scr.Controls.Add(Me.Cnt2)
        Me.Gr_Scr.Controls.Add(Me.lbl_cnt3)
        Me.Gr_Scr.Controls.Add(Me.lbl_cnt2)
        Me.Gr_Scr.Controls.Add(Me.Pn_Scroll)
        Me.Gr_Scr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Gr_Scr.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gr_Scr.Location = New System.Drawing.Point(0, 0)
        Me.Gr_Scr.Name = "Gr_Scr"
        Me.Gr_Scr.Size = New System.Drawing.Size(563, 296)
        Me.Gr_Scr.TabIndex = 0
        Me.Gr_Scr.TabStop = False
        Me.Gr_Scr.Text = "　　スクロール設定"
        '
        'num_ShutterPal
        '
        Me.num_ShutterPal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.num_ShutterPal.Hexadecimal = True
        Me.num_ShutterPal.Increment = New Decimal(New Integer() {85, 0, 0, 0})
        Me.num_ShutterPal.Location = New System.Drawing.Point(340, 152)
        Me.num_ShutterPal.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.num_ShutterPal.Name = "num_ShutterPal"
        Me.num_ShutterPal.Size = New System.Drawing.Size(96, 20)
        Me.num_ShutterPal.TabIndex = 9
        '
        'Lbl_ShutterY
        '
        Me.Lbl_ShutterY.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl_ShutterY.AutoSize = True
        Me.Lbl_ShutterY.Location = New System.Drawing.Point(332, 176)
        Me.Lbl_ShutterY.Name = "Lbl_ShutterY"
        Me.Lbl_ShutterY.Size = New System.Drawing.Size(100, 13)
        Me.Lbl_ShutterY.TabIndex = 8
        Me.Lbl_ShutterY.Text = "シャッターのY座標"
        '
        'lbl_ShutterPal
        '
        Me.lbl_ShutterPal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_ShutterPal.AutoSize = True
        Me.lbl_ShutterPal.Location = New System.Drawing.Point(332, 136)
        Me.lbl_ShutterPal.Name = "lbl_ShutterPal"
        Me.lbl_ShutterPal.Size = New System.Drawing.Size(104, 13)
        Me.lbl_ShutterPal.TabIndex = 8
        Me.lbl_ShutterPal.Text = "シャッターのパレット"
        '
        'num_Boss
        '
        Me.num_Boss.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.num_Boss.Hexadecimal = True
        Me.num_Boss.Location = New System.Drawing.Point(468, 152)
        Me.num_Boss.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.num_Boss.Name = "num_Boss"
        Me.num_Boss.Size = New System.Drawing.Size(72, 20)
        Me.num_Boss.TabIndex = 16
        '
        'lbl_Boss
        '
        Me.lbl_Boss.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Boss.AutoSize = True
        Me.lbl_Boss.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Boss.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_Boss.Location = New System.Drawing.Point(452, 136)
        Me.lbl_Boss.Name = "lbl_Boss"
        Me.lbl_Boss.Size = New System.Drawing.Size(80, 13)
        Me.lbl_Boss.TabIndex = 15
        Me.lbl_Boss.Text = "ボス出現位置"
        '
        'Num_ShutterY
        '
        Me.Num_ShutterY.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Num_ShutterY.Hexadecimal = True
        Me.Num_ShutterY.Increment = New Decimal(New Integer() {16, 0, 0, 0})
        Me.Num_ShutterY.Location = New System.Drawing.Point(340, 192)
        Me.Num_ShutterY.Maximum = New Decimal(New Integer() {176, 0, 0, 0})
        Me.Num_ShutterY.Name = "Num_ShutterY"
        Me.Num_ShutterY.Size = New System.Drawing.Size(96, 20)
        Me.Num_ShutterY.TabIndex = 7
        '
        'num_Shutter
        '
        Me.num_Shutter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.num_Shutter.Hexadecimal = True
        Me.num_Shutter.Location = New System.Drawing.Point(340, 112)
        Me.num_Shutter.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.num_Shutter.Name = "num_Shutter"
        Me.num_Shutter.Size = New System.Drawing.Size(96, 20)
        Me.num_Shutter.TabIndex = 7
        '
        'lbl_Shutter
        '
        Me.lbl_Shutter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Shutter.AutoSize = True
        Me.lbl_Shutter.Location = New System.Drawing.Point(332, 96)
        Me.lbl_Shutter.Name = "lbl_Shutter"
        Me.lbl_Shutter.Size = New System.Drawing.Size(107, 13)
        Me.lbl_Shutter.TabIndex = 6
        Me.lbl_Shutter.Text = "シャッター開始部屋"
        '
        'RB_IsScroll
        '
        Me.RB_IsScroll.AutoSize = True
        Me.RB_IsScroll.Checked = True
        Me.RB_IsScroll.Location = New System.Drawing.Point(8, 0)
        Me.RB_IsScroll.Name = "RB_IsScroll"
        Me.RB_IsScroll.Size = New System.Drawing.Size(14, 13)
        Me.RB_IsScroll.TabIndex = 0
        Me.RB_IsScroll.TabStop = True
        Me.RB_IsScroll.UseVisualStyleBackColor = True
        '
        'TxT_Scr
        '
        Me.TxT_Scr.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TxT_Scr.Location = New System.Drawing.Point(328, 216)
        Me.TxT_Scr.Multiline = True
        Me.TxT_Scr.Name = "TxT_Scr"
        Me.TxT_Scr.ReadOnly = True
        Me.TxT_Scr.Size = New System.Drawing.Size(232, 77)
        Me.TxT_Scr.TabIndex = 17
        '
        'Lb_Ypos
        '
        Me.Lb_Ypos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lb_Ypos.AutoSize = True
        Me.Lb_Ypos.ForeColor = System.Drawing.Color.DarkRed
        Me.Lb_Ypos.Location = New System.Drawing.Point(452, 16)
        Me.Lb_Ypos.Name = "Lb_Ypos"
        Me.Lb_Ypos.Size = New System.Drawing.Size(104, 13)
        Me.Lb_Ypos.TabIndex = 10
        Me.Lb_Ypos.Text = "着地点 Y座標 (&Y)"
        '
        'num_Ypos3
        '
        Me.num_Ypos3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.num_Ypos3.Hexadecimal = True
        Me.num_Ypos3.Increment = New Decimal(New Integer() {16, 0, 0, 0})
        Me.num_Ypos3.Location = New System.Drawing.Point(468, 112)
        Me.num_Ypos3.Maximum = New Decimal(New Integer() {244, 0, 0, 0})
        Me.num_Ypos3.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.num_Ypos3.Name = "num_Ypos3"
        Me.num_Ypos3.Size = New System.Drawing.Size(72, 20)
        Me.num_Ypos3.TabIndex = 13
        Me.num_Ypos3.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'num_Ypos1
        '
        Me.num_Ypos1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.num_Ypos1.Hexadecimal = True
        Me.num_Ypos1.Increment = New Decimal(New Integer() {16, 0, 0, 0})
        Me.num_Ypos1.Location = New System.Drawing.Point(468, 40)
        Me.num_Ypos1.Maximum = New Decimal(New Integer() {244, 0, 0, 0})
        Me.num_Ypos1.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.num_Ypos1.Name = "num_Ypos1"
        Me.num_Ypos1.Size = New System.Drawing.Size(72, 20)
        Me.num_Ypos1.TabIndex = 11
        Me.num_Ypos1.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'num_Ypos2
        '
        Me.num_Ypos2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.num_Ypos2.Hexadecimal = True
        Me.num_Ypos2.Increment = New Decimal(New Integer() {16, 0, 0, 0})
        Me.num_Ypos2.Location = New System.Drawing.Point(468, 76)
        Me.num_Ypos2.Maximum = New Decimal(New Integer() {244, 0, 0, 0})
        Me.num_Ypos2.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.num_Ypos2.Name = "num_Ypos2"
        Me.num_Ypos2.Size = New System.Drawing.Size(72, 20)
        Me.num_Ypos2.TabIndex = 12
        Me.num_Ypos2.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(452, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(8, 96)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "1. 2. 3."
        '
        'Cnt3
        '
        Me.Cnt3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cnt3.Hexadecimal = True
        Me.Cnt3.Location = New System.Drawing.Point(340, 72)
        Me.Cnt3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.Cnt3.Name = "Cnt3"
        Me.Cnt3.Size = New System.Drawing.Size(96, 20)
        Me.Cnt3.TabIndex = 5
        Me.Cnt3.Tag = "1"
        '
        'Cnt2
        '
        Me.Cnt2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cnt2.Hexadecimal = True
        Me.Cnt2.Location = New System.Drawing.Point(340, 32)
        Me.Cnt2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.Cnt2.Name = "Cnt2"
        Me.Cnt2.Size = New System.Drawing.Size(96, 20)
        Me.Cnt2.TabIndex = 3
        Me.Cnt2.Tag = "0"
        '
        'lbl_cnt3
        '
        Me.lbl_cnt3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_cnt3.AutoSize = True
        Me.lbl_cnt3.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbl_cnt3.Location = New System.Drawing.Point(332, 56)
        Me.lbl_cnt3.Name = "lbl_cnt3"
        Me.lbl_cnt3.Size = New System.Drawing.Size(94, 13)
        Me.lbl_cnt3.TabIndex = 4
        Me.lbl_cnt3.Text = "第3中間地点(&3)"
        '
        'lbl_cnt2
        '
        Me.lbl_cnt2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_cnt2.AutoSize = True
        Me.lbl_cnt2.ForeColor = System.Drawing.Color.ForestGreen
        Me.lbl_cnt2.Location = New System.Drawing.Point(332, 16)
        Me.lbl_cnt2.Name = "lbl_cnt2"
        Me.lbl_cnt2.Size = New System.Drawing.Size(94, 13)
        Me.lbl_cnt2.TabIndex = 2
        Me.lbl_cnt2.Text = "第2中間地点(&2)"
        '
        'Pn_Scroll
        '
        Me.Pn_Scroll.BackColor = System.Drawing.Color.White
        Me.Pn_Scroll.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pn_Scroll.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Pn_Scroll.Dock = System.Windows.Forms.DockStyle.Left
        Me.Pn_Scroll.Location = New System.Drawing.Point(3, 16)
        Me.Pn_Scroll.Name = "Pn_Scroll"
        Me.Pn_Scroll.Size = New System.Drawing.Size(325, 277)
        Me.Pn_Scroll.TabIndex = 1
        '
        'Gr_Sprite
        '
        Me.Gr_Sprite.Controls.Add(Me.Lst_En)
        Me.Gr_Sprite.Controls.Add(Me.Btn_Setting)
        Me.Gr_Sprite.Controls.Add(Me.Txt_Spr)
        Me.Gr_Sprite.Controls.Add(Me.LbL_SpriteIndex)
        Me.Gr_Sprite.Controls.Add(Me.num_SprBankSet)
        Me.Gr_Sprite.Controls.Add(Me.RB_IsSprite)
        Me.Gr_Sprite.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Gr_Sprite.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gr_Sprite.Location = New System.Drawing.Point(0, 0)
        Me.Gr_Sprite.Name = "Gr_Sprite"
        Me.Gr_Sprite.Size = New System.Drawing.Size(563, 255)
        Me.Gr_Sprite.TabIndex = 0
        Me.Gr_Sprite.TabStop = False
        Me.Gr_Sprite.Text = "　　スプライトバンクセット設定"
        '
        'Lst_En
        '
        Me.Lst_En.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lst_En.LargeImageList = Me.Img_Enemy
        Me.Lst_En.Location = New System.Drawing.Point(8, 88)
        Me.Lst_En.Name = "Lst_En"
        Me.Lst_En.Size = New System.Drawing.Size(549, 159)
        Me.Lst_En.SmallImageList = Me.Img_Enemy
        Me.Lst_En.TabIndex = 5
        Me.Lst_En.UseCompatibleStateImageBehavior = False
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
        'Btn_Setting
        '
        Me.Btn_Setting.Location = New System.Drawing.Point(244, 24)
        Me.Btn_Setting.Name = "Btn_Setting"
        Me.Btn_Setting.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Setting.TabIndex = 3
        Me.Btn_Setting.Text = "設定(&C)..."
        Me.Btn_Setting.UseVisualStyleBackColor = True
        '
        'Txt_Spr
        '
        Me.Txt_Spr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Spr.Location = New System.Drawing.Point(8, 56)
        Me.Txt_Spr.Name = "Txt_Spr"
        Me.Txt_Spr.ReadOnly = True
        Me.Txt_Spr.Size = New System.Drawing.Size(544, 20)
        Me.Txt_Spr.TabIndex = 4
        '
        'LbL_SpriteIndex
        '
        Me.LbL_SpriteIndex.AutoSize = True
        Me.LbL_SpriteIndex.Location = New System.Drawing.Point(13, 28)
        Me.LbL_SpriteIndex.Name = "LbL_SpriteIndex"
        Me.LbL_SpriteIndex.Size = New System.Drawing.Size(135, 13)
        Me.LbL_SpriteIndex.TabIndex = 1
        Me.LbL_SpriteIndex.Text = "スプライトバンクセット(&B)："
        '
        'num_SprBankSet
        '
        Me.num_SprBankSet.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_SprBankSet.Hexadecimal = True
        Me.num_SprBankSet.Increment = New Decimal(New Integer() {18, 0, 0, 0})
        Me.num_SprBankSet.Location = New System.Drawing.Point(148, 24)
        Me.num_SprBankSet.Maximum = New Decimal(New Integer() {234, 0, 0, 0})
        Me.num_SprBankSet.Name = "num_SprBankSet"
        Me.num_SprBankSet.Size = New System.Drawing.Size(88, 22)
        Me.num_SprBankSet.TabIndex = 2
        '
        'RB_IsSprite
        '
        Me.RB_IsSprite.AutoSize = True
        Me.RB_IsSprite.Location = New System.Drawing.Point(8, 0)
        Me.RB_IsSprite.Name = "RB_IsSprite"
        Me.RB_IsSprite.Size = New System.Drawing.Size(14, 13)
        Me.RB_IsSprite.TabIndex = 0
        Me.RB_IsSprite.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Lb_Chip2)
        Me.Panel1.Controls.Add(Me.Lb_Chip1)
        Me.Panel1.Controls.Add(Me.Cm_Chip2)
        Me.Panel1.Controls.Add(Me.Cm_Chip1)
        Me.Panel1.Controls.Add(Me.Btn_StgPal)
        Me.Panel1.Controls.Add(Me.stgsel)
        Me.Panel1.Controls.Add(Me.Lb_stg)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(563, 80)
        Me.Panel1.TabIndex = 0
        '
        'Lb_Chip2
        '
        Me.Lb_Chip2.AutoSize = True
        Me.Lb_Chip2.Location = New System.Drawing.Point(208, 56)
        Me.Lb_Chip2.Name = "Lb_Chip2"
        Me.Lb_Chip2.Size = New System.Drawing.Size(41, 12)
        Me.Lb_Chip2.TabIndex = 4
        Me.Lb_Chip2.Text = "属性2："
        '
        'Lb_Chip1
        '
        Me.Lb_Chip1.AutoSize = True
        Me.Lb_Chip1.Location = New System.Drawing.Point(8, 56)
        Me.Lb_Chip1.Name = "Lb_Chip1"
        Me.Lb_Chip1.Size = New System.Drawing.Size(90, 12)
        Me.Lb_Chip1.TabIndex = 3
        Me.Lb_Chip1.Text = "特殊チップ属性1："
        '
        'Cm_Chip2
        '
        Me.Cm_Chip2.FormattingEnabled = True
        Me.Cm_Chip2.Items.AddRange(New Object() {"00 背景", "01 ブロック", "02 はしご", "03 即死トゲ", "04 水中", "05 コンベア左", "06 コンベア右", "07 氷"})
        Me.Cm_Chip2.Location = New System.Drawing.Point(252, 52)
        Me.Cm_Chip2.Name = "Cm_Chip2"
        Me.Cm_Chip2.Size = New System.Drawing.Size(88, 20)
        Me.Cm_Chip2.TabIndex = 2
        '
        'Cm_Chip1
        '
        Me.Cm_Chip1.FormattingEnabled = True
        Me.Cm_Chip1.Items.AddRange(New Object() {"00 背景", "01 ブロック", "02 はしご", "03 即死トゲ", "04 水中", "05 コンベア左", "06 コンベア右", "07 氷"})
        Me.Cm_Chip1.Location = New System.Drawing.Point(100, 52)
        Me.Cm_Chip1.Name = "Cm_Chip1"
        Me.Cm_Chip1.Size = New System.Drawing.Size(88, 20)
        Me.Cm_Chip1.TabIndex = 2
        '
        'Btn_StgPal
        '
        Me.Btn_StgPal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_StgPal.AutoSize = True
        Me.Btn_StgPal.Location = New System.Drawing.Point(380, 48)
        Me.Btn_StgPal.Name = "Btn_StgPal"
        Me.Btn_StgPal.Size = New System.Drawing.Size(175, 23)
        Me.Btn_StgPal.TabIndex = 2
        Me.Btn_StgPal.Text = "ステージパレットの編集(&P)"
        Me.Btn_StgPal.UseVisualStyleBackColor = True
        '
        'Lb_stg
        '
        Me.Lb_stg.AutoSize = True
        Me.Lb_stg.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lb_stg.Location = New System.Drawing.Point(4, 4)
        Me.Lb_stg.Name = "Lb_stg"
        Me.Lb_stg.Size = New System.Drawing.Size(65, 13)
        Me.Lb_stg.TabIndex = 0
        Me.Lb_stg.Text = "ステージ(&S)"
        '
        'Tab_Palam
        '
        Me.Tab_Palam.Controls.Add(Me.TextBox1)
        Me.Tab_Palam.Controls.Add(Me.Vis)
        Me.Tab_Palam.Location = New System.Drawing.Point(4, 21)
        Me.Tab_Palam.Name = "Tab_Palam"
        Me.Tab_Palam.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_Palam.Size = New System.Drawing.Size(569, 641)
        Me.Tab_Palam.TabIndex = 1
        Me.Tab_Palam.Text = "その他パラメータ"
        Me.Tab_Palam.UseVisualStyleBackColor = True
        '
        'Menustr
        '
        Me.Menustr.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.M_File})
        Me.Menustr.Location = New System.Drawing.Point(0, 0)
        Me.Menustr.Name = "Menustr"
        Me.Menustr.Size = New System.Drawing.Size(577, 24)
        Me.Menustr.TabIndex = 0
        '
        'M_File
        '
        Me.M_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.M_F_Open, Me.M_F_OverWrite, Me.M_F_Midi})
        Me.M_File.Name = "M_File"
        Me.M_File.Size = New System.Drawing.Size(67, 20)
        Me.M_File.Text = "ファイル(&F)"
        '
        'M_F_Open
        '
        Me.M_F_Open.Name = "M_F_Open"
        Me.M_F_Open.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.M_F_Open.Size = New System.Drawing.Size(169, 22)
        Me.M_F_Open.Text = "開く(&O)"
        '
        'M_F_OverWrite
        '
        Me.M_F_OverWrite.Name = "M_F_OverWrite"
        Me.M_F_OverWrite.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.M_F_OverWrite.Size = New System.Drawing.Size(169, 22)
        Me.M_F_OverWrite.Text = "上書き保存"
        '
        'M_F_Midi
        '
        Me.M_F_Midi.Name = "M_F_Midi"
        Me.M_F_Midi.Size = New System.Drawing.Size(169, 22)
        Me.M_F_Midi.Text = "MIDIテスト(&M)..."
        '
        'Vis
        '
        Me.Vis.BackColor = System.Drawing.Color.White
        Me.Vis.Location = New System.Drawing.Point(12, 336)
        Me.Vis.Name = "Vis"
        Me.Vis.Size = New System.Drawing.Size(544, 296)
        Me.Vis.TabIndex = 2
        Me.Vis.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(4, 8)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 19)
        Me.TextBox1.TabIndex = 3
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(577, 690)
        Me.Controls.Add(Me.Tab)
        Me.Controls.Add(Me.Menustr)
        Me.MainMenuStrip = Me.Menustr
        Me.MinimumSize = New System.Drawing.Size(585, 600)
        Me.Name = "Form1"
        Me.Text = "Rockman 2 Parameter Editor"
        Me.Tab.ResumeLayout(False)
        Me.Tab_Stg.ResumeLayout(False)
        Me.SpCn_Stage.Panel1.ResumeLayout(False)
        Me.SpCn_Stage.Panel2.ResumeLayout(False)
        Me.SpCn_Stage.ResumeLayout(False)
        Me.Gr_Scr.ResumeLayout(False)
        Me.Gr_Scr.PerformLayout()
        CType(Me.num_ShutterPal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_Boss, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_ShutterY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_Shutter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_Ypos3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_Ypos1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_Ypos2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cnt3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cnt2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gr_Sprite.ResumeLayout(False)
        Me.Gr_Sprite.PerformLayout()
        CType(Me.num_SprBankSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Tab_Palam.ResumeLayout(False)
        Me.Tab_Palam.PerformLayout()
        Me.Menustr.ResumeLayout(False)
        Me.Menustr.PerformLayout()
        CType(Me.Vis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Gr_Scr As System.Windows.Forms.GroupBox
    Friend WithEvents M_F_Open As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M_File As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menustr As System.Windows.Forms.MenuStrip
    Friend WithEvents Tab_Palam As System.Windows.Forms.TabPage
    Friend WithEvents Tab_Stg As System.Windows.Forms.TabPage
    Friend WithEvents Tab As System.Windows.Forms.TabControl
    Friend WithEvents stgsel As System.Windows.Forms.ComboBox
    Friend WithEvents romOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SpCn_Stage As System.Windows.Forms.SplitContainer
    Friend WithEvents Gr_Sprite As System.Windows.Forms.GroupBox
    Friend WithEvents RB_IsScroll As System.Windows.Forms.RadioButton
    Friend WithEvents RB_IsSprite As System.Windows.Forms.RadioButton
    Friend WithEvents Lb_Ypos As System.Windows.Forms.Label
    Friend WithEvents num_Ypos3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_Ypos1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_Ypos2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Cnt3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cnt2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_cnt3 As System.Windows.Forms.Label
    Friend WithEvents lbl_cnt2 As System.Windows.Forms.Label
    Friend WithEvents TxT_Scr As System.Windows.Forms.TextBox
    Friend WithEvents Pn_Scroll As System.Windows.Forms.Panel
    Friend WithEvents num_SprBankSet As System.Windows.Forms.NumericUpDown
    Friend WithEvents LbL_SpriteIndex As System.Windows.Forms.Label
    Friend WithEvents Txt_Spr As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Setting As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Lst_En As System.Windows.Forms.ListView
    Friend WithEvents Img_Enemy As System.Windows.Forms.ImageList
    Friend WithEvents Btn_StgPal As System.Windows.Forms.Button
    Friend WithEvents Lb_stg As System.Windows.Forms.Label
    Friend WithEvents M_F_OverWrite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M_F_Midi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents num_Shutter As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_Shutter As System.Windows.Forms.Label
    Friend WithEvents num_Boss As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_Boss As System.Windows.Forms.Label
    Friend WithEvents lbl_ShutterPal As System.Windows.Forms.Label
    Friend WithEvents num_ShutterPal As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cm_Chip1 As System.Windows.Forms.ComboBox
    Friend WithEvents Cm_Chip2 As System.Windows.Forms.ComboBox
    Friend WithEvents Lb_Chip1 As System.Windows.Forms.Label
    Friend WithEvents Lb_Chip2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_ShutterY As System.Windows.Forms.Label
    Friend WithEvents Num_ShutterY As System.Windows.Forms.NumericUpDown
    Friend WithEvents Vis As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
End Class
