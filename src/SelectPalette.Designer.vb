<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectPalette
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Tb = New System.Windows.Forms.TableLayoutPanel()
        Me.Button64 = New System.Windows.Forms.Button()
        Me.Button63 = New System.Windows.Forms.Button()
        Me.Button62 = New System.Windows.Forms.Button()
        Me.Button61 = New System.Windows.Forms.Button()
        Me.Button60 = New System.Windows.Forms.Button()
        Me.Button59 = New System.Windows.Forms.Button()
        Me.Button58 = New System.Windows.Forms.Button()
        Me.Button57 = New System.Windows.Forms.Button()
        Me.Button56 = New System.Windows.Forms.Button()
        Me.Button55 = New System.Windows.Forms.Button()
        Me.Button54 = New System.Windows.Forms.Button()
        Me.Button53 = New System.Windows.Forms.Button()
        Me.Button52 = New System.Windows.Forms.Button()
        Me.Button51 = New System.Windows.Forms.Button()
        Me.Button50 = New System.Windows.Forms.Button()
        Me.Button49 = New System.Windows.Forms.Button()
        Me.Button48 = New System.Windows.Forms.Button()
        Me.Button47 = New System.Windows.Forms.Button()
        Me.Button46 = New System.Windows.Forms.Button()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TTp = New System.Windows.Forms.ToolTip(Me.components)
        Me.Tb.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tb
        '
        Me.Tb.ColumnCount = 16
        Me.Tb.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.Tb.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.Tb.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.Tb.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.Tb.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.Tb.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.Tb.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.Tb.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.Tb.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.Tb.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.Tb.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.Tb.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.Tb.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.Tb.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.Tb.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.Tb.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.Tb.Controls.Add(Me.Button64, 15, 3)
        Me.Tb.Controls.Add(Me.Button63, 14, 3)
        Me.Tb.Controls.Add(Me.Button62, 13, 3)
        Me.Tb.Controls.Add(Me.Button61, 12, 3)
        Me.Tb.Controls.Add(Me.Button60, 11, 3)
        Me.Tb.Controls.Add(Me.Button59, 10, 3)
        Me.Tb.Controls.Add(Me.Button58, 9, 3)
        Me.Tb.Controls.Add(Me.Button57, 8, 3)
        Me.Tb.Controls.Add(Me.Button56, 7, 3)
        Me.Tb.Controls.Add(Me.Button55, 6, 3)
        Me.Tb.Controls.Add(Me.Button54, 5, 3)
        Me.Tb.Controls.Add(Me.Button53, 4, 3)
        Me.Tb.Controls.Add(Me.Button52, 3, 3)
        Me.Tb.Controls.Add(Me.Button51, 2, 3)
        Me.Tb.Controls.Add(Me.Button50, 1, 3)
        Me.Tb.Controls.Add(Me.Button49, 0, 3)
        Me.Tb.Controls.Add(Me.Button48, 15, 2)
        Me.Tb.Controls.Add(Me.Button47, 14, 2)
        Me.Tb.Controls.Add(Me.Button46, 13, 2)
        Me.Tb.Controls.Add(Me.Button45, 12, 2)
        Me.Tb.Controls.Add(Me.Button44, 11, 2)
        Me.Tb.Controls.Add(Me.Button43, 10, 2)
        Me.Tb.Controls.Add(Me.Button42, 9, 2)
        Me.Tb.Controls.Add(Me.Button41, 8, 2)
        Me.Tb.Controls.Add(Me.Button40, 7, 2)
        Me.Tb.Controls.Add(Me.Button39, 6, 2)
        Me.Tb.Controls.Add(Me.Button38, 5, 2)
        Me.Tb.Controls.Add(Me.Button37, 4, 2)
        Me.Tb.Controls.Add(Me.Button36, 3, 2)
        Me.Tb.Controls.Add(Me.Button35, 2, 2)
        Me.Tb.Controls.Add(Me.Button34, 1, 2)
        Me.Tb.Controls.Add(Me.Button33, 0, 2)
        Me.Tb.Controls.Add(Me.Button32, 15, 1)
        Me.Tb.Controls.Add(Me.Button31, 14, 1)
        Me.Tb.Controls.Add(Me.Button30, 13, 1)
        Me.Tb.Controls.Add(Me.Button29, 12, 1)
        Me.Tb.Controls.Add(Me.Button28, 11, 1)
        Me.Tb.Controls.Add(Me.Button27, 10, 1)
        Me.Tb.Controls.Add(Me.Button26, 9, 1)
        Me.Tb.Controls.Add(Me.Button25, 8, 1)
        Me.Tb.Controls.Add(Me.Button24, 7, 1)
        Me.Tb.Controls.Add(Me.Button23, 6, 1)
        Me.Tb.Controls.Add(Me.Button22, 5, 1)
        Me.Tb.Controls.Add(Me.Button21, 4, 1)
        Me.Tb.Controls.Add(Me.Button20, 3, 1)
        Me.Tb.Controls.Add(Me.Button19, 2, 1)
        Me.Tb.Controls.Add(Me.Button18, 1, 1)
        Me.Tb.Controls.Add(Me.Button17, 0, 1)
        Me.Tb.Controls.Add(Me.Button16, 15, 0)
        Me.Tb.Controls.Add(Me.Button15, 14, 0)
        Me.Tb.Controls.Add(Me.Button14, 13, 0)
        Me.Tb.Controls.Add(Me.Button13, 12, 0)
        Me.Tb.Controls.Add(Me.Button12, 11, 0)
        Me.Tb.Controls.Add(Me.Button11, 10, 0)
        Me.Tb.Controls.Add(Me.Button10, 9, 0)
        Me.Tb.Controls.Add(Me.Button9, 8, 0)
        Me.Tb.Controls.Add(Me.Button8, 7, 0)
        Me.Tb.Controls.Add(Me.Button7, 6, 0)
        Me.Tb.Controls.Add(Me.Button6, 5, 0)
        Me.Tb.Controls.Add(Me.Button5, 4, 0)
        Me.Tb.Controls.Add(Me.Button4, 3, 0)
        Me.Tb.Controls.Add(Me.Button3, 2, 0)
        Me.Tb.Controls.Add(Me.Button2, 1, 0)
        Me.Tb.Controls.Add(Me.Button1, 0, 0)
        Me.Tb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tb.Location = New System.Drawing.Point(0, 0)
        Me.Tb.Name = "Tb"
        Me.Tb.RowCount = 4
        Me.Tb.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Tb.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Tb.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Tb.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Tb.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Tb.Size = New System.Drawing.Size(512, 128)
        Me.Tb.TabIndex = 0
        '
        'Button64
        '
        Me.Button64.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button64.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button64.Location = New System.Drawing.Point(483, 99)
        Me.Button64.Name = "Button64"
        Me.Button64.Size = New System.Drawing.Size(26, 26)
        Me.Button64.TabIndex = 63
        Me.Button64.UseVisualStyleBackColor = True
        '
        'Button63
        '
        Me.Button63.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button63.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button63.Location = New System.Drawing.Point(451, 99)
        Me.Button63.Name = "Button63"
        Me.Button63.Size = New System.Drawing.Size(26, 26)
        Me.Button63.TabIndex = 62
        Me.Button63.UseVisualStyleBackColor = True
        '
        'Button62
        '
        Me.Button62.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button62.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button62.Location = New System.Drawing.Point(419, 99)
        Me.Button62.Name = "Button62"
        Me.Button62.Size = New System.Drawing.Size(26, 26)
        Me.Button62.TabIndex = 61
        Me.Button62.UseVisualStyleBackColor = True
        '
        'Button61
        '
        Me.Button61.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button61.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button61.Location = New System.Drawing.Point(387, 99)
        Me.Button61.Name = "Button61"
        Me.Button61.Size = New System.Drawing.Size(26, 26)
        Me.Button61.TabIndex = 60
        Me.Button61.UseVisualStyleBackColor = True
        '
        'Button60
        '
        Me.Button60.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button60.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button60.Location = New System.Drawing.Point(355, 99)
        Me.Button60.Name = "Button60"
        Me.Button60.Size = New System.Drawing.Size(26, 26)
        Me.Button60.TabIndex = 59
        Me.Button60.UseVisualStyleBackColor = True
        '
        'Button59
        '
        Me.Button59.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button59.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button59.Location = New System.Drawing.Point(323, 99)
        Me.Button59.Name = "Button59"
        Me.Button59.Size = New System.Drawing.Size(26, 26)
        Me.Button59.TabIndex = 58
        Me.Button59.UseVisualStyleBackColor = True
        '
        'Button58
        '
        Me.Button58.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button58.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button58.Location = New System.Drawing.Point(291, 99)
        Me.Button58.Name = "Button58"
        Me.Button58.Size = New System.Drawing.Size(26, 26)
        Me.Button58.TabIndex = 57
        Me.Button58.UseVisualStyleBackColor = True
        '
        'Button57
        '
        Me.Button57.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button57.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button57.Location = New System.Drawing.Point(259, 99)
        Me.Button57.Name = "Button57"
        Me.Button57.Size = New System.Drawing.Size(26, 26)
        Me.Button57.TabIndex = 56
        Me.Button57.UseVisualStyleBackColor = True
        '
        'Button56
        '
        Me.Button56.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button56.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button56.Location = New System.Drawing.Point(227, 99)
        Me.Button56.Name = "Button56"
        Me.Button56.Size = New System.Drawing.Size(26, 26)
        Me.Button56.TabIndex = 55
        Me.Button56.UseVisualStyleBackColor = True
        '
        'Button55
        '
        Me.Button55.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button55.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button55.Location = New System.Drawing.Point(195, 99)
        Me.Button55.Name = "Button55"
        Me.Button55.Size = New System.Drawing.Size(26, 26)
        Me.Button55.TabIndex = 54
        Me.Button55.UseVisualStyleBackColor = True
        '
        'Button54
        '
        Me.Button54.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button54.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button54.Location = New System.Drawing.Point(163, 99)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(26, 26)
        Me.Button54.TabIndex = 53
        Me.Button54.UseVisualStyleBackColor = True
        '
        'Button53
        '
        Me.Button53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button53.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button53.Location = New System.Drawing.Point(131, 99)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(26, 26)
        Me.Button53.TabIndex = 52
        Me.Button53.UseVisualStyleBackColor = True
        '
        'Button52
        '
        Me.Button52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button52.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button52.Location = New System.Drawing.Point(99, 99)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(26, 26)
        Me.Button52.TabIndex = 51
        Me.Button52.UseVisualStyleBackColor = True
        '
        'Button51
        '
        Me.Button51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button51.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button51.Location = New System.Drawing.Point(67, 99)
        Me.Button51.Name = "Button51"
        Me.Button51.Size = New System.Drawing.Size(26, 26)
        Me.Button51.TabIndex = 50
        Me.Button51.UseVisualStyleBackColor = True
        '
        'Button50
        '
        Me.Button50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button50.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button50.Location = New System.Drawing.Point(35, 99)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(26, 26)
        Me.Button50.TabIndex = 49
        Me.Button50.UseVisualStyleBackColor = True
        '
        'Button49
        '
        Me.Button49.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button49.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button49.Location = New System.Drawing.Point(3, 99)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(26, 26)
        Me.Button49.TabIndex = 48
        Me.Button49.UseVisualStyleBackColor = True
        '
        'Button48
        '
        Me.Button48.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button48.Location = New System.Drawing.Point(483, 67)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(26, 26)
        Me.Button48.TabIndex = 47
        Me.Button48.UseVisualStyleBackColor = True
        '
        'Button47
        '
        Me.Button47.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button47.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button47.Location = New System.Drawing.Point(451, 67)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(26, 26)
        Me.Button47.TabIndex = 46
        Me.Button47.UseVisualStyleBackColor = True
        '
        'Button46
        '
        Me.Button46.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button46.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button46.Location = New System.Drawing.Point(419, 67)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(26, 26)
        Me.Button46.TabIndex = 45
        Me.Button46.UseVisualStyleBackColor = True
        '
        'Button45
        '
        Me.Button45.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button45.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button45.Location = New System.Drawing.Point(387, 67)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(26, 26)
        Me.Button45.TabIndex = 44
        Me.Button45.UseVisualStyleBackColor = True
        '
        'Button44
        '
        Me.Button44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button44.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button44.Location = New System.Drawing.Point(355, 67)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(26, 26)
        Me.Button44.TabIndex = 43
        Me.Button44.UseVisualStyleBackColor = True
        '
        'Button43
        '
        Me.Button43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button43.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button43.Location = New System.Drawing.Point(323, 67)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(26, 26)
        Me.Button43.TabIndex = 42
        Me.Button43.UseVisualStyleBackColor = True
        '
        'Button42
        '
        Me.Button42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button42.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button42.Location = New System.Drawing.Point(291, 67)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(26, 26)
        Me.Button42.TabIndex = 41
        Me.Button42.UseVisualStyleBackColor = True
        '
        'Button41
        '
        Me.Button41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button41.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button41.Location = New System.Drawing.Point(259, 67)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(26, 26)
        Me.Button41.TabIndex = 40
        Me.Button41.UseVisualStyleBackColor = True
        '
        'Button40
        '
        Me.Button40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button40.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button40.Location = New System.Drawing.Point(227, 67)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(26, 26)
        Me.Button40.TabIndex = 39
        Me.Button40.UseVisualStyleBackColor = True
        '
        'Button39
        '
        Me.Button39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button39.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button39.Location = New System.Drawing.Point(195, 67)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(26, 26)
        Me.Button39.TabIndex = 38
        Me.Button39.UseVisualStyleBackColor = True
        '
        'Button38
        '
        Me.Button38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button38.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button38.Location = New System.Drawing.Point(163, 67)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(26, 26)
        Me.Button38.TabIndex = 37
        Me.Button38.UseVisualStyleBackColor = True
        '
        'Button37
        '
        Me.Button37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button37.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button37.Location = New System.Drawing.Point(131, 67)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(26, 26)
        Me.Button37.TabIndex = 36
        Me.Button37.UseVisualStyleBackColor = True
        '
        'Button36
        '
        Me.Button36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button36.Location = New System.Drawing.Point(99, 67)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(26, 26)
        Me.Button36.TabIndex = 35
        Me.Button36.UseVisualStyleBackColor = True
        '
        'Button35
        '
        Me.Button35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button35.Location = New System.Drawing.Point(67, 67)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(26, 26)
        Me.Button35.TabIndex = 34
        Me.Button35.UseVisualStyleBackColor = True
        '
        'Button34
        '
        Me.Button34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button34.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button34.Location = New System.Drawing.Point(35, 67)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(26, 26)
        Me.Button34.TabIndex = 33
        Me.Button34.UseVisualStyleBackColor = True
        '
        'Button33
        '
        Me.Button33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button33.Location = New System.Drawing.Point(3, 67)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(26, 26)
        Me.Button33.TabIndex = 32
        Me.Button33.UseVisualStyleBackColor = True
        '
        'Button32
        '
        Me.Button32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button32.Location = New System.Drawing.Point(483, 35)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(26, 26)
        Me.Button32.TabIndex = 31
        Me.Button32.UseVisualStyleBackColor = True
        '
        'Button31
        '
        Me.Button31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button31.Location = New System.Drawing.Point(451, 35)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(26, 26)
        Me.Button31.TabIndex = 30
        Me.Button31.UseVisualStyleBackColor = True
        '
        'Button30
        '
        Me.Button30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button30.Location = New System.Drawing.Point(419, 35)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(26, 26)
        Me.Button30.TabIndex = 29
        Me.Button30.UseVisualStyleBackColor = True
        '
        'Button29
        '
        Me.Button29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button29.Location = New System.Drawing.Point(387, 35)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(26, 26)
        Me.Button29.TabIndex = 28
        Me.Button29.UseVisualStyleBackColor = True
        '
        'Button28
        '
        Me.Button28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button28.Location = New System.Drawing.Point(355, 35)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(26, 26)
        Me.Button28.TabIndex = 27
        Me.Button28.UseVisualStyleBackColor = True
        '
        'Button27
        '
        Me.Button27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button27.Location = New System.Drawing.Point(323, 35)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(26, 26)
        Me.Button27.TabIndex = 26
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Button26
        '
        Me.Button26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button26.Location = New System.Drawing.Point(291, 35)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(26, 26)
        Me.Button26.TabIndex = 25
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button25.Location = New System.Drawing.Point(259, 35)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(26, 26)
        Me.Button25.TabIndex = 24
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button24.Location = New System.Drawing.Point(227, 35)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(26, 26)
        Me.Button24.TabIndex = 23
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button23.Location = New System.Drawing.Point(195, 35)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(26, 26)
        Me.Button23.TabIndex = 22
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button22.Location = New System.Drawing.Point(163, 35)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(26, 26)
        Me.Button22.TabIndex = 21
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button21.Location = New System.Drawing.Point(131, 35)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(26, 26)
        Me.Button21.TabIndex = 20
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button20.Location = New System.Drawing.Point(99, 35)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(26, 26)
        Me.Button20.TabIndex = 19
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button19.Location = New System.Drawing.Point(67, 35)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(26, 26)
        Me.Button19.TabIndex = 18
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Location = New System.Drawing.Point(35, 35)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(26, 26)
        Me.Button18.TabIndex = 17
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Location = New System.Drawing.Point(3, 35)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(26, 26)
        Me.Button17.TabIndex = 16
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Location = New System.Drawing.Point(483, 3)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(26, 26)
        Me.Button16.TabIndex = 15
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Location = New System.Drawing.Point(451, 3)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(26, 26)
        Me.Button15.TabIndex = 14
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Location = New System.Drawing.Point(419, 3)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(26, 26)
        Me.Button14.TabIndex = 13
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Location = New System.Drawing.Point(387, 3)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(26, 26)
        Me.Button13.TabIndex = 12
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Location = New System.Drawing.Point(355, 3)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(26, 26)
        Me.Button12.TabIndex = 11
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Location = New System.Drawing.Point(323, 3)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(26, 26)
        Me.Button11.TabIndex = 10
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Location = New System.Drawing.Point(291, 3)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(26, 26)
        Me.Button10.TabIndex = 9
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Location = New System.Drawing.Point(259, 3)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(26, 26)
        Me.Button9.TabIndex = 8
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Location = New System.Drawing.Point(227, 3)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(26, 26)
        Me.Button8.TabIndex = 7
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Location = New System.Drawing.Point(195, 3)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(26, 26)
        Me.Button7.TabIndex = 6
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Location = New System.Drawing.Point(163, 3)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(26, 26)
        Me.Button6.TabIndex = 5
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Location = New System.Drawing.Point(131, 3)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(26, 26)
        Me.Button5.TabIndex = 4
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Location = New System.Drawing.Point(99, 3)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(26, 26)
        Me.Button4.TabIndex = 3
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(67, 3)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(26, 26)
        Me.Button3.TabIndex = 2
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(35, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(26, 26)
        Me.Button2.TabIndex = 1
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(3, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(26, 26)
        Me.Button1.TabIndex = 0
        Me.Button1.UseVisualStyleBackColor = True
        '
        'SelectPalette
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(512, 128)
        Me.Controls.Add(Me.Tb)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SelectPalette"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tb.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tb As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button64 As System.Windows.Forms.Button
    Friend WithEvents Button63 As System.Windows.Forms.Button
    Friend WithEvents Button62 As System.Windows.Forms.Button
    Friend WithEvents Button61 As System.Windows.Forms.Button
    Friend WithEvents Button60 As System.Windows.Forms.Button
    Friend WithEvents Button59 As System.Windows.Forms.Button
    Friend WithEvents Button58 As System.Windows.Forms.Button
    Friend WithEvents Button57 As System.Windows.Forms.Button
    Friend WithEvents Button56 As System.Windows.Forms.Button
    Friend WithEvents Button55 As System.Windows.Forms.Button
    Friend WithEvents Button54 As System.Windows.Forms.Button
    Friend WithEvents Button53 As System.Windows.Forms.Button
    Friend WithEvents Button52 As System.Windows.Forms.Button
    Friend WithEvents Button51 As System.Windows.Forms.Button
    Friend WithEvents Button50 As System.Windows.Forms.Button
    Friend WithEvents Button49 As System.Windows.Forms.Button
    Friend WithEvents Button48 As System.Windows.Forms.Button
    Friend WithEvents Button47 As System.Windows.Forms.Button
    Friend WithEvents Button46 As System.Windows.Forms.Button
    Friend WithEvents Button45 As System.Windows.Forms.Button
    Friend WithEvents Button44 As System.Windows.Forms.Button
    Friend WithEvents Button43 As System.Windows.Forms.Button
    Friend WithEvents Button42 As System.Windows.Forms.Button
    Friend WithEvents Button41 As System.Windows.Forms.Button
    Friend WithEvents Button40 As System.Windows.Forms.Button
    Friend WithEvents Button39 As System.Windows.Forms.Button
    Friend WithEvents Button38 As System.Windows.Forms.Button
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TTp As System.Windows.Forms.ToolTip
End Class
