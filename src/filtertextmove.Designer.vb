<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class filtertextmove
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lstbxtmv = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtbxtxsec = New System.Windows.Forms.TextBox()
        Me.cmbtextpos = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtbtxcolor = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtbxfntsize = New System.Windows.Forms.TextBox()
        Me.txtbxftfont = New System.Windows.Forms.TextBox()
        Me.txtbmove = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.label_text_speed = New System.Windows.Forms.Label()
        Me.txtbxtxspeed = New System.Windows.Forms.TextBox()
        Me.value_keeper = New System.Windows.Forms.Label()
        Me.add_to_new_text = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtstop = New System.Windows.Forms.TextBox()
        Me.value_pos_y = New System.Windows.Forms.TextBox()
        Me.label_pos_y = New System.Windows.Forms.Label()
        Me.label_pos_x = New System.Windows.Forms.Label()
        Me.value_pos_x = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.shdw_bder_box = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtborder_thick = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.colorlist_label = New System.Windows.Forms.Label()
        Me.color_listbx = New System.Windows.Forms.ComboBox()
        Me.open_font_folder = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(261, 328)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 1
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 2
        Me.Cancel_Button.Text = "Cancel"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(16, 16)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(76, 13)
        Me.Label18.TabIndex = 53
        Me.Label18.Text = "การเคลื่อนย้าย"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lstbxtmv
        '
        Me.lstbxtmv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstbxtmv.FormattingEnabled = True
        Me.lstbxtmv.Items.AddRange(New Object() {"txt:ขวาไปซ้าย", "txt:ซ้ายไปขวา", "txt:บนลงล่าง", "txt:ล่างขึ้นบน", "txt:นิ่งคงที่"})
        Me.lstbxtmv.Location = New System.Drawing.Point(18, 33)
        Me.lstbxtmv.Name = "lstbxtmv"
        Me.lstbxtmv.Size = New System.Drawing.Size(168, 21)
        Me.lstbxtmv.TabIndex = 12
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(18, 67)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(79, 13)
        Me.Label17.TabIndex = 51
        Me.Label17.Text = "เริ่มเวลา(วินาที)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtbxtxsec
        '
        Me.txtbxtxsec.AllowDrop = True
        Me.txtbxtxsec.Location = New System.Drawing.Point(30, 85)
        Me.txtbxtxsec.MaxLength = 5
        Me.txtbxtxsec.Multiline = True
        Me.txtbxtxsec.Name = "txtbxtxsec"
        Me.txtbxtxsec.Size = New System.Drawing.Size(51, 21)
        Me.txtbxtxsec.TabIndex = 15
        Me.txtbxtxsec.Text = "0"
        Me.txtbxtxsec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbtextpos
        '
        Me.cmbtextpos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbtextpos.FormattingEnabled = True
        Me.cmbtextpos.Items.AddRange(New Object() {"ล่าง", "บน", "กลาง"})
        Me.cmbtextpos.Location = New System.Drawing.Point(265, 33)
        Me.cmbtextpos.Name = "cmbtextpos"
        Me.cmbtextpos.Size = New System.Drawing.Size(96, 21)
        Me.cmbtextpos.TabIndex = 14
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(285, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(47, 13)
        Me.Label16.TabIndex = 48
        Me.Label16.Text = "ตำแหน่ง"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtbtxcolor
        '
        Me.txtbtxcolor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtbtxcolor.FormattingEnabled = True
        Me.txtbtxcolor.Items.AddRange(New Object() {"White", "yellow", "green", "Gold", "Orange", "red", "violet", "pink", "black", "blue", "gray", "AliceBlue", "AntiqueWhite", "Aqua", "Aquamarine", "Azure", "Beige", "Bisque", "BlanchedAlmond", "BlueViolet", "Brown", "BurlyWood", "CadetBlue", "Chartreuse", "Chocolate", "Coral", "CornflowerBlue", "Cornsilk", "Crimson", "Cyan", "DarkBlue", "DarkCyan", "DarkGoldenRod", "DarkGray", "DarkGreen", "DarkKhaki", "DarkMagenta", "DarkOliveGreen", "Darkorange", "DarkOrchid", "DarkRed", "DarkSalmon", "DarkSeaGreen", "DarkSlateBlue", "DarkSlateGray", "DarkTurquoise", "DarkViolet", "DeepPink", "DeepSkyBlue", "DimGray", "DodgerBlue", "FireBrick", "FloralWhite", "ForestGreen", "Fuchsia", "Gainsboro", "GhostWhite", "GoldenRod", "GreenYellow", "HoneyDew", "HotPink", "IndianRed", "Indigo", "Ivory", "Khaki", "Lavender", "LavenderBlush", "LawnGreen", "LemonChiffon", "LightBlue", "LightCoral", "LightCyan", "LightGoldenRodYellow", "LightGreen", "LightGrey", "LightPink", "LightSalmon", "LightSeaGreen", "LightSkyBlue", "LightSlateGray", "LightSteelBlue", "LightYellow", "Lime", "LimeGreen", "Linen", "Magenta", "Maroon", "MediumAquaMarine", "MediumBlue", "MediumOrchid", "MediumPurple", "MediumSeaGreen", "MediumSlateBlue", "MediumSpringGreen", "MediumTurquoise", "MediumVioletRed", "MidnightBlue", "MintCream", "MistyRose", "Moccasin", "NavajoWhite", "Navy", "OldLace", "Olive", "OliveDrab", "OrangeRed", "Orchid", "PaleGoldenRod", "PaleGreen", "PaleTurquoise", "PaleVioletRed", "PapayaWhip", "PeachPuff", "Peru", "Plum", "PowderBlue", "Purple", "RosyBrown", "RoyalBlue", "SaddleBrown", "Salmon", "SandyBrown", "SeaGreen", "SeaShell", "Sienna", "Silver", "SkyBlue", "SlateBlue", "SlateGray", "Snow", "SpringGreen", "SteelBlue", "Tan", "Teal", "Thistle", "Tomato", "Turquoise", "Violet", "Wheat", "WhiteSmoke", "YellowGreen"})
        Me.txtbtxcolor.Location = New System.Drawing.Point(51, 34)
        Me.txtbtxcolor.Name = "txtbtxcolor"
        Me.txtbtxcolor.Size = New System.Drawing.Size(123, 21)
        Me.txtbtxcolor.TabIndex = 7
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(72, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 13)
        Me.Label14.TabIndex = 46
        Me.Label14.Text = "สีข้อความ"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(4, 14)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 13)
        Me.Label13.TabIndex = 45
        Me.Label13.Text = "ขนาดอักษร"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtbxfntsize
        '
        Me.txtbxfntsize.AllowDrop = True
        Me.txtbxfntsize.Location = New System.Drawing.Point(16, 35)
        Me.txtbxfntsize.MaxLength = 3
        Me.txtbxfntsize.Multiline = True
        Me.txtbxfntsize.Name = "txtbxfntsize"
        Me.txtbxfntsize.Size = New System.Drawing.Size(28, 21)
        Me.txtbxfntsize.TabIndex = 6
        Me.txtbxfntsize.Text = "40"
        Me.txtbxfntsize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtbxftfont
        '
        Me.txtbxftfont.AllowDrop = True
        Me.txtbxftfont.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.txtbxftfont.Location = New System.Drawing.Point(82, 76)
        Me.txtbxftfont.Name = "txtbxftfont"
        Me.txtbxftfont.ReadOnly = True
        Me.txtbxftfont.Size = New System.Drawing.Size(313, 20)
        Me.txtbxftfont.TabIndex = 5
        Me.txtbxftfont.Text = "ลากฟอนท์ที่จะใช้ใส่ที่นี่"
        Me.txtbxftfont.WordWrap = False
        '
        'txtbmove
        '
        Me.txtbmove.AcceptsReturn = True
        Me.txtbmove.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!)
        Me.txtbmove.Location = New System.Drawing.Point(9, 22)
        Me.txtbmove.Multiline = True
        Me.txtbmove.Name = "txtbmove"
        Me.txtbmove.Size = New System.Drawing.Size(395, 40)
        Me.txtbmove.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(151, 13)
        Me.Label1.TabIndex = 54
        Me.Label1.Text = "ข้อความ (กด Enter เพือขึ้นใหม่)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'label_text_speed
        '
        Me.label_text_speed.AutoSize = True
        Me.label_text_speed.Location = New System.Drawing.Point(193, 15)
        Me.label_text_speed.Name = "label_text_speed"
        Me.label_text_speed.Size = New System.Drawing.Size(66, 13)
        Me.label_text_speed.TabIndex = 55
        Me.label_text_speed.Text = "เลื่อนช้า/เร็ว"
        Me.label_text_speed.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtbxtxspeed
        '
        Me.txtbxtxspeed.AllowDrop = True
        Me.txtbxtxspeed.Location = New System.Drawing.Point(205, 33)
        Me.txtbxtxspeed.MaxLength = 2
        Me.txtbxtxspeed.Multiline = True
        Me.txtbxtxspeed.Name = "txtbxtxspeed"
        Me.txtbxtxspeed.Size = New System.Drawing.Size(28, 21)
        Me.txtbxtxspeed.TabIndex = 13
        Me.txtbxtxspeed.Text = "15"
        Me.txtbxtxspeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'value_keeper
        '
        Me.value_keeper.AutoSize = True
        Me.value_keeper.Location = New System.Drawing.Point(1, 353)
        Me.value_keeper.Name = "value_keeper"
        Me.value_keeper.Size = New System.Drawing.Size(24, 13)
        Me.value_keeper.TabIndex = 58
        Me.value_keeper.Text = "edit"
        Me.value_keeper.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.value_keeper.Visible = False
        '
        'add_to_new_text
        '
        Me.add_to_new_text.AutoSize = True
        Me.add_to_new_text.Location = New System.Drawing.Point(103, 334)
        Me.add_to_new_text.Name = "add_to_new_text"
        Me.add_to_new_text.Size = New System.Drawing.Size(124, 17)
        Me.add_to_new_text.TabIndex = 24
        Me.add_to_new_text.Text = "เพิ่นเป็นข้อความใหม่"
        Me.add_to_new_text.UseVisualStyleBackColor = True
        Me.add_to_new_text.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(103, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 13)
        Me.Label4.TabIndex = 60
        Me.Label4.Text = "ถึงเวลา(วินาที)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtstop
        '
        Me.txtstop.AllowDrop = True
        Me.txtstop.Location = New System.Drawing.Point(115, 85)
        Me.txtstop.MaxLength = 5
        Me.txtstop.Multiline = True
        Me.txtstop.Name = "txtstop"
        Me.txtstop.Size = New System.Drawing.Size(51, 21)
        Me.txtstop.TabIndex = 16
        Me.txtstop.Text = "จบ"
        Me.txtstop.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'value_pos_y
        '
        Me.value_pos_y.AllowDrop = True
        Me.value_pos_y.Location = New System.Drawing.Point(306, 85)
        Me.value_pos_y.MaxLength = 4
        Me.value_pos_y.Multiline = True
        Me.value_pos_y.Name = "value_pos_y"
        Me.value_pos_y.Size = New System.Drawing.Size(51, 21)
        Me.value_pos_y.TabIndex = 18
        Me.value_pos_y.Text = "300"
        Me.value_pos_y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.value_pos_y.Visible = False
        '
        'label_pos_y
        '
        Me.label_pos_y.AutoSize = True
        Me.label_pos_y.Location = New System.Drawing.Point(301, 67)
        Me.label_pos_y.Name = "label_pos_y"
        Me.label_pos_y.Size = New System.Drawing.Size(55, 13)
        Me.label_pos_y.TabIndex = 64
        Me.label_pos_y.Text = "ตำแหน่ง y"
        Me.label_pos_y.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.label_pos_y.Visible = False
        '
        'label_pos_x
        '
        Me.label_pos_x.AutoSize = True
        Me.label_pos_x.Location = New System.Drawing.Point(235, 67)
        Me.label_pos_x.Name = "label_pos_x"
        Me.label_pos_x.Size = New System.Drawing.Size(55, 13)
        Me.label_pos_x.TabIndex = 63
        Me.label_pos_x.Text = "ตำแหน่ง x"
        Me.label_pos_x.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.label_pos_x.Visible = False
        '
        'value_pos_x
        '
        Me.value_pos_x.AllowDrop = True
        Me.value_pos_x.Location = New System.Drawing.Point(237, 86)
        Me.value_pos_x.MaxLength = 4
        Me.value_pos_x.Multiline = True
        Me.value_pos_x.Name = "value_pos_x"
        Me.value_pos_x.Size = New System.Drawing.Size(51, 21)
        Me.value_pos_x.TabIndex = 17
        Me.value_pos_x.Text = "200"
        Me.value_pos_x.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.value_pos_x.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.shdw_bder_box)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtborder_thick)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.colorlist_label)
        Me.GroupBox1.Controls.Add(Me.color_listbx)
        Me.GroupBox1.Controls.Add(Me.txtbxfntsize)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.txtbtxcolor)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 102)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(395, 93)
        Me.GroupBox1.TabIndex = 66
        Me.GroupBox1.TabStop = False
        '
        'shdw_bder_box
        '
        Me.shdw_bder_box.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.shdw_bder_box.FormattingEnabled = True
        Me.shdw_bder_box.Items.AddRange(New Object() {"มีเงา", "มีขอบ", "มีกรอบ"})
        Me.shdw_bder_box.Location = New System.Drawing.Point(182, 34)
        Me.shdw_bder_box.Name = "shdw_bder_box"
        Me.shdw_bder_box.Size = New System.Drawing.Size(78, 21)
        Me.shdw_bder_box.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(184, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 13)
        Me.Label5.TabIndex = 58
        Me.Label5.Text = "เงา/ขอบ/กรอบ"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtborder_thick
        '
        Me.txtborder_thick.AllowDrop = True
        Me.txtborder_thick.Location = New System.Drawing.Point(337, 66)
        Me.txtborder_thick.MaxLength = 2
        Me.txtborder_thick.Multiline = True
        Me.txtborder_thick.Name = "txtborder_thick"
        Me.txtborder_thick.Size = New System.Drawing.Size(28, 21)
        Me.txtborder_thick.TabIndex = 11
        Me.txtborder_thick.Text = "5"
        Me.txtborder_thick.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(184, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(142, 13)
        Me.Label2.TabIndex = 57
        Me.Label2.Text = "ความหนาของ เงา/ขอบ/กรอบ"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'colorlist_label
        '
        Me.colorlist_label.AutoSize = True
        Me.colorlist_label.Location = New System.Drawing.Point(307, 16)
        Me.colorlist_label.Name = "colorlist_label"
        Me.colorlist_label.Size = New System.Drawing.Size(63, 13)
        Me.colorlist_label.TabIndex = 49
        Me.colorlist_label.Text = "สีขอบ/กรอบ"
        Me.colorlist_label.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.colorlist_label.Visible = False
        '
        'color_listbx
        '
        Me.color_listbx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.color_listbx.FormattingEnabled = True
        Me.color_listbx.Items.AddRange(New Object() {"White", "yellow", "green", "Gold", "Orange", "red", "violet", "pink", "black", "blue", "gray", "AliceBlue", "AntiqueWhite", "Aqua", "Aquamarine", "Azure", "Beige", "Bisque", "BlanchedAlmond", "BlueViolet", "Brown", "BurlyWood", "CadetBlue", "Chartreuse", "Chocolate", "Coral", "CornflowerBlue", "Cornsilk", "Crimson", "Cyan", "DarkBlue", "DarkCyan", "DarkGoldenRod", "DarkGray", "DarkGreen", "DarkKhaki", "DarkMagenta", "DarkOliveGreen", "Darkorange", "DarkOrchid", "DarkRed", "DarkSalmon", "DarkSeaGreen", "DarkSlateBlue", "DarkSlateGray", "DarkTurquoise", "DarkViolet", "DeepPink", "DeepSkyBlue", "DimGray", "DodgerBlue", "FireBrick", "FloralWhite", "ForestGreen", "Fuchsia", "Gainsboro", "GhostWhite", "GoldenRod", "GreenYellow", "HoneyDew", "HotPink", "IndianRed", "Indigo", "Ivory", "Khaki", "Lavender", "LavenderBlush", "LawnGreen", "LemonChiffon", "LightBlue", "LightCoral", "LightCyan", "LightGoldenRodYellow", "LightGreen", "LightGrey", "LightPink", "LightSalmon", "LightSeaGreen", "LightSkyBlue", "LightSlateGray", "LightSteelBlue", "LightYellow", "Lime", "LimeGreen", "Linen", "Magenta", "Maroon", "MediumAquaMarine", "MediumBlue", "MediumOrchid", "MediumPurple", "MediumSeaGreen", "MediumSlateBlue", "MediumSpringGreen", "MediumTurquoise", "MediumVioletRed", "MidnightBlue", "MintCream", "MistyRose", "Moccasin", "NavajoWhite", "Navy", "OldLace", "Olive", "OliveDrab", "OrangeRed", "Orchid", "PaleGoldenRod", "PaleGreen", "PaleTurquoise", "PaleVioletRed", "PapayaWhip", "PeachPuff", "Peru", "Plum", "PowderBlue", "Purple", "RosyBrown", "RoyalBlue", "SaddleBrown", "Salmon", "SandyBrown", "SeaGreen", "SeaShell", "Sienna", "Silver", "SkyBlue", "SlateBlue", "SlateGray", "Snow", "SpringGreen", "SteelBlue", "Tan", "Teal", "Thistle", "Tomato", "Turquoise", "Violet", "Wheat", "WhiteSmoke", "YellowGreen"})
        Me.color_listbx.Location = New System.Drawing.Point(267, 33)
        Me.color_listbx.Name = "color_listbx"
        Me.color_listbx.Size = New System.Drawing.Size(123, 21)
        Me.color_listbx.TabIndex = 10
        Me.color_listbx.Visible = False
        '
        'open_font_folder
        '
        Me.open_font_folder.Location = New System.Drawing.Point(9, 74)
        Me.open_font_folder.Name = "open_font_folder"
        Me.open_font_folder.Size = New System.Drawing.Size(73, 23)
        Me.open_font_folder.TabIndex = 4
        Me.open_font_folder.Text = "เลือกฟอนท์"
        Me.open_font_folder.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Menu
        Me.GroupBox2.Controls.Add(Me.value_pos_y)
        Me.GroupBox2.Controls.Add(Me.txtbxtxsec)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.label_pos_y)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtbxtxspeed)
        Me.GroupBox2.Controls.Add(Me.label_text_speed)
        Me.GroupBox2.Controls.Add(Me.label_pos_x)
        Me.GroupBox2.Controls.Add(Me.txtstop)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.value_pos_x)
        Me.GroupBox2.Controls.Add(Me.lstbxtmv)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.cmbtextpos)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 203)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(391, 117)
        Me.GroupBox2.TabIndex = 67
        Me.GroupBox2.TabStop = False
        '
        'filtertextmove
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(419, 369)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.add_to_new_text)
        Me.Controls.Add(Me.open_font_folder)
        Me.Controls.Add(Me.txtbxftfont)
        Me.Controls.Add(Me.value_keeper)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtbmove)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "filtertextmove"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Filter ข้อความเลื่อน"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lstbxtmv As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtbxtxsec As System.Windows.Forms.TextBox
    Friend WithEvents cmbtextpos As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtbtxcolor As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtbxfntsize As System.Windows.Forms.TextBox
    Friend WithEvents txtbxftfont As System.Windows.Forms.TextBox
    Friend WithEvents txtbmove As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents label_text_speed As System.Windows.Forms.Label
    Friend WithEvents txtbxtxspeed As System.Windows.Forms.TextBox
    Friend WithEvents value_keeper As System.Windows.Forms.Label
    Friend WithEvents add_to_new_text As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtstop As System.Windows.Forms.TextBox
    Friend WithEvents value_pos_y As System.Windows.Forms.TextBox
    Friend WithEvents label_pos_y As System.Windows.Forms.Label
    Friend WithEvents label_pos_x As System.Windows.Forms.Label
    Friend WithEvents value_pos_x As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents open_font_folder As System.Windows.Forms.Button
    Friend WithEvents colorlist_label As System.Windows.Forms.Label
    Friend WithEvents color_listbx As System.Windows.Forms.ComboBox
    Friend WithEvents txtborder_thick As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents shdw_bder_box As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label

End Class
