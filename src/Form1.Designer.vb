Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.convertfolder = New System.Windows.Forms.ToolStripMenuItem
        Me.ดงซบออกToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.เปนไฟลSrtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.เปนไฟลSrtToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.เปนไฟลAssToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.หมนวดโอToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.กลบหวแนวนอนToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.กลบหวแนวตงToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.หมน45องศาToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.หมน45องศาทวนเขมToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.หมน90องศากลบดานToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.หมน90องศากลบดานToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.หมน180องศาToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.หมนวดโอแบบเรวToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.อาจไมมผลกบบางอปกรณToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.หมน90องศาToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.หมน90องศาทวนเขมToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.หมน180องศาToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ตดวดโอชวงแรกออกToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ตดชวงแรกออกToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ตดออกเปนชวงToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.แปลง3Dเปน2DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ตนฉบบSBSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.จาก3DแนวตงToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ตดแบงวดโอToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.removesoundToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.แปลงวดโอเปนภาพGIFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ขอมลไฟลToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FfmpegToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.helpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.วธใชงานToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ผพฒนาโปรแกรมToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.cmbAspectVdo = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.labbitrate = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmbvdobitrate = New System.Windows.Forms.ComboBox
        Me.cmbframterate = New System.Windows.Forms.ComboBox
        Me.lsbVdoSize = New System.Windows.Forms.ComboBox
        Me.lsbVdoCodex = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lsbVdoType = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Bitdepth_lable = New System.Windows.Forms.Label
        Me.Bitdepth = New System.Windows.Forms.ComboBox
        Me.txtvolume = New System.Windows.Forms.Label
        Me.lstvolume = New System.Windows.Forms.ComboBox
        Me.ckbnormalize = New System.Windows.Forms.CheckBox
        Me.ckbNosound = New System.Windows.Forms.CheckBox
        Me.ckbSndonly = New System.Windows.Forms.CheckBox
        Me.lstSound = New System.Windows.Forms.ComboBox
        Me.cmbBitrate = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ckbSavesame = New System.Windows.Forms.CheckBox
        Me.Labelthai25 = New System.Windows.Forms.Label
        Me.txtboxFileLogo = New System.Windows.Forms.TextBox
        Me.txtboxSubtitle = New System.Windows.Forms.TextBox
        Me.radSubtitle1 = New System.Windows.Forms.RadioButton
        Me.radSubtitle2 = New System.Windows.Forms.RadioButton
        Me.txtboxfileSound1 = New System.Windows.Forms.TextBox
        Me.radSound0 = New System.Windows.Forms.RadioButton
        Me.radSound1 = New System.Windows.Forms.RadioButton
        Me.ckbAddaudiotck = New System.Windows.Forms.CheckBox
        Me.txtbxFilename = New System.Windows.Forms.TextBox
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Listselfilter = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Bgw1 = New System.ComponentModel.BackgroundWorker
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Labelprog1 = New System.Windows.Forms.Label
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.txtbxFoldersave = New System.Windows.Forms.Label
        Me.lablistsubtitle = New System.Windows.Forms.Label
        Me.lablistsndtrck = New System.Windows.Forms.Label
        Me.cmblistsndtrck = New System.Windows.Forms.CheckedListBox
        Me.cmblistsubtitle = New System.Windows.Forms.CheckedListBox
        Me.labPlaytrack = New System.Windows.Forms.Label
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnpview = New System.Windows.Forms.Button
        Me.labdatqua = New System.Windows.Forms.Label
        Me.labcroptime = New System.Windows.Forms.Label
        Me.cmbvdoqual = New System.Windows.Forms.ComboBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.labfileoverlab = New System.Windows.Forms.Label
        Me.labovlabpadding = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.labrmlogo = New System.Windows.Forms.Label
        Me.txblogotxt = New System.Windows.Forms.Label
        Me.txblogosec = New System.Windows.Forms.TextBox
        Me.txblogopadding = New System.Windows.Forms.TextBox
        Me.cmblogosec = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.labelLogoPading = New System.Windows.Forms.Label
        Me.cmbLogoPos = New System.Windows.Forms.ComboBox
        Me.labelLogopos = New System.Windows.Forms.Label
        Me.btnLoadlogo = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label5 = New System.Windows.Forms.Label
        Me.labrmsub = New System.Windows.Forms.Label
        Me.labvodbtrate = New System.Windows.Forms.Label
        Me.labvdowh = New System.Windows.Forms.Label
        Me.labipfilesize = New System.Windows.Forms.Label
        Me.labipfps = New System.Windows.Forms.Label
        Me.labInputsubtitle = New System.Windows.Forms.Label
        Me.btnSubtitle = New System.Windows.Forms.Button
        Me.labInputsndtrck = New System.Windows.Forms.Label
        Me.laboutImgSnd = New System.Windows.Forms.Label
        Me.labInputcodec = New System.Windows.Forms.Label
        Me.labInputlengh = New System.Windows.Forms.Label
        Me.labFFplayLoc = New System.Windows.Forms.Label
        Me.labFmpgDir = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.labrmsnd = New System.Windows.Forms.Label
        Me.ckbsndst = New System.Windows.Forms.CheckBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.btnLoadSound1 = New System.Windows.Forms.Button
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.labfilterused = New System.Windows.Forms.Label
        Me.Buttonopenvdo = New System.Windows.Forms.Button
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.labFfmLocat = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Lab_split_vdo = New System.Windows.Forms.Label
        Me.MenuStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.convertfolder, Me.ดงซบออกToolStripMenuItem, Me.FfmpegToolStripMenuItem, Me.helpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(634, 28)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'convertfolder
        '
        Me.convertfolder.Name = "convertfolder"
        Me.convertfolder.Size = New System.Drawing.Size(115, 24)
        Me.convertfolder.Text = "แปลงทั้งโฟลเดอร์"
        Me.convertfolder.ToolTipText = "แปลงวิดีโอทั้งโฟลเดอร์"
        '
        'ดงซบออกToolStripMenuItem
        '
        Me.ดงซบออกToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.เปนไฟลSrtToolStripMenuItem, Me.หมนวดโอToolStripMenuItem, Me.หมนวดโอแบบเรวToolStripMenuItem, Me.ตดวดโอชวงแรกออกToolStripMenuItem, Me.แปลง3Dเปน2DToolStripMenuItem, Me.ตดแบงวดโอToolStripMenuItem, Me.removesoundToolStripMenuItem, Me.แปลงวดโอเปนภาพGIFToolStripMenuItem, Me.ขอมลไฟลToolStripMenuItem})
        Me.ดงซบออกToolStripMenuItem.Name = "ดงซบออกToolStripMenuItem"
        Me.ดงซบออกToolStripMenuItem.Size = New System.Drawing.Size(70, 24)
        Me.ดงซบออกToolStripMenuItem.Text = "เครื่องมือ"
        '
        'เปนไฟลSrtToolStripMenuItem
        '
        Me.เปนไฟลSrtToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.เปนไฟลSrtToolStripMenuItem1, Me.เปนไฟลAssToolStripMenuItem1})
        Me.เปนไฟลSrtToolStripMenuItem.Name = "เปนไฟลSrtToolStripMenuItem"
        Me.เปนไฟลSrtToolStripMenuItem.Size = New System.Drawing.Size(211, 24)
        Me.เปนไฟลSrtToolStripMenuItem.Text = "ดึงซับ"
        '
        'เปนไฟลSrtToolStripMenuItem1
        '
        Me.เปนไฟลSrtToolStripMenuItem1.Name = "เปนไฟลSrtToolStripMenuItem1"
        Me.เปนไฟลSrtToolStripMenuItem1.Size = New System.Drawing.Size(146, 24)
        Me.เปนไฟลSrtToolStripMenuItem1.Text = "เป็นไฟล์ srt"
        '
        'เปนไฟลAssToolStripMenuItem1
        '
        Me.เปนไฟลAssToolStripMenuItem1.Name = "เปนไฟลAssToolStripMenuItem1"
        Me.เปนไฟลAssToolStripMenuItem1.Size = New System.Drawing.Size(146, 24)
        Me.เปนไฟลAssToolStripMenuItem1.Text = "เป็นไฟล์ ass"
        '
        'หมนวดโอToolStripMenuItem
        '
        Me.หมนวดโอToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.กลบหวแนวนอนToolStripMenuItem, Me.กลบหวแนวตงToolStripMenuItem, Me.หมน45องศาToolStripMenuItem, Me.หมน45องศาทวนเขมToolStripMenuItem, Me.หมน90องศากลบดานToolStripMenuItem, Me.หมน90องศากลบดานToolStripMenuItem1, Me.หมน180องศาToolStripMenuItem})
        Me.หมนวดโอToolStripMenuItem.Name = "หมนวดโอToolStripMenuItem"
        Me.หมนวดโอToolStripMenuItem.Size = New System.Drawing.Size(211, 24)
        Me.หมนวดโอToolStripMenuItem.Text = "หมุนวิดีโอ"
        '
        'กลบหวแนวนอนToolStripMenuItem
        '
        Me.กลบหวแนวนอนToolStripMenuItem.Name = "กลบหวแนวนอนToolStripMenuItem"
        Me.กลบหวแนวนอนToolStripMenuItem.Size = New System.Drawing.Size(204, 24)
        Me.กลบหวแนวนอนToolStripMenuItem.Text = "พลิกกลับแนวนอน"
        '
        'กลบหวแนวตงToolStripMenuItem
        '
        Me.กลบหวแนวตงToolStripMenuItem.Name = "กลบหวแนวตงToolStripMenuItem"
        Me.กลบหวแนวตงToolStripMenuItem.Size = New System.Drawing.Size(204, 24)
        Me.กลบหวแนวตงToolStripMenuItem.Text = "พลิกกลับแนวตั้ง"
        '
        'หมน45องศาToolStripMenuItem
        '
        Me.หมน45องศาToolStripMenuItem.Name = "หมน45องศาToolStripMenuItem"
        Me.หมน45องศาToolStripMenuItem.Size = New System.Drawing.Size(204, 24)
        Me.หมน45องศาToolStripMenuItem.Text = "หมุน 45 องศา"
        '
        'หมน45องศาทวนเขมToolStripMenuItem
        '
        Me.หมน45องศาทวนเขมToolStripMenuItem.Name = "หมน45องศาทวนเขมToolStripMenuItem"
        Me.หมน45องศาทวนเขมToolStripMenuItem.Size = New System.Drawing.Size(204, 24)
        Me.หมน45องศาทวนเขมToolStripMenuItem.Text = "หมุน 45 องศาทวนเข็ม"
        '
        'หมน90องศากลบดานToolStripMenuItem
        '
        Me.หมน90องศากลบดานToolStripMenuItem.Name = "หมน90องศากลบดานToolStripMenuItem"
        Me.หมน90องศากลบดานToolStripMenuItem.Size = New System.Drawing.Size(204, 24)
        Me.หมน90องศากลบดานToolStripMenuItem.Text = "หมุน 90 องศา"
        '
        'หมน90องศากลบดานToolStripMenuItem1
        '
        Me.หมน90องศากลบดานToolStripMenuItem1.Name = "หมน90องศากลบดานToolStripMenuItem1"
        Me.หมน90องศากลบดานToolStripMenuItem1.Size = New System.Drawing.Size(204, 24)
        Me.หมน90องศากลบดานToolStripMenuItem1.Text = "หมุน 90 องศาทวนเข็ม"
        '
        'หมน180องศาToolStripMenuItem
        '
        Me.หมน180องศาToolStripMenuItem.Name = "หมน180องศาToolStripMenuItem"
        Me.หมน180องศาToolStripMenuItem.Size = New System.Drawing.Size(204, 24)
        Me.หมน180องศาToolStripMenuItem.Text = "หมุน 180 องศา"
        '
        'หมนวดโอแบบเรวToolStripMenuItem
        '
        Me.หมนวดโอแบบเรวToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.อาจไมมผลกบบางอปกรณToolStripMenuItem, Me.หมน90องศาToolStripMenuItem, Me.หมน90องศาทวนเขมToolStripMenuItem, Me.หมน180องศาToolStripMenuItem1})
        Me.หมนวดโอแบบเรวToolStripMenuItem.Name = "หมนวดโอแบบเรวToolStripMenuItem"
        Me.หมนวดโอแบบเรวToolStripMenuItem.Size = New System.Drawing.Size(211, 24)
        Me.หมนวดโอแบบเรวToolStripMenuItem.Text = "หมุนวิดีโอแบบเร็ว"
        '
        'อาจไมมผลกบบางอปกรณToolStripMenuItem
        '
        Me.อาจไมมผลกบบางอปกรณToolStripMenuItem.Name = "อาจไมมผลกบบางอปกรณToolStripMenuItem"
        Me.อาจไมมผลกบบางอปกรณToolStripMenuItem.Size = New System.Drawing.Size(215, 24)
        Me.อาจไมมผลกบบางอปกรณToolStripMenuItem.Text = "* บางอุปกรณ์อาจไม่มีผล"
        '
        'หมน90องศาToolStripMenuItem
        '
        Me.หมน90องศาToolStripMenuItem.Name = "หมน90องศาToolStripMenuItem"
        Me.หมน90องศาToolStripMenuItem.Size = New System.Drawing.Size(215, 24)
        Me.หมน90องศาToolStripMenuItem.Text = "หมุน 90 องศา"
        '
        'หมน90องศาทวนเขมToolStripMenuItem
        '
        Me.หมน90องศาทวนเขมToolStripMenuItem.Name = "หมน90องศาทวนเขมToolStripMenuItem"
        Me.หมน90องศาทวนเขมToolStripMenuItem.Size = New System.Drawing.Size(215, 24)
        Me.หมน90องศาทวนเขมToolStripMenuItem.Text = "หมุน 90 องศาทวนเข็ม"
        '
        'หมน180องศาToolStripMenuItem1
        '
        Me.หมน180องศาToolStripMenuItem1.Name = "หมน180องศาToolStripMenuItem1"
        Me.หมน180องศาToolStripMenuItem1.Size = New System.Drawing.Size(215, 24)
        Me.หมน180องศาToolStripMenuItem1.Text = "หมุน 180 องศา"
        '
        'ตดวดโอชวงแรกออกToolStripMenuItem
        '
        Me.ตดวดโอชวงแรกออกToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ตดชวงแรกออกToolStripMenuItem, Me.ตดออกเปนชวงToolStripMenuItem})
        Me.ตดวดโอชวงแรกออกToolStripMenuItem.Name = "ตดวดโอชวงแรกออกToolStripMenuItem"
        Me.ตดวดโอชวงแรกออกToolStripMenuItem.Size = New System.Drawing.Size(211, 24)
        Me.ตดวดโอชวงแรกออกToolStripMenuItem.Text = "ตัดวิดีโอ/ตัดเพลง"
        '
        'ตดชวงแรกออกToolStripMenuItem
        '
        Me.ตดชวงแรกออกToolStripMenuItem.Name = "ตดชวงแรกออกToolStripMenuItem"
        Me.ตดชวงแรกออกToolStripMenuItem.Size = New System.Drawing.Size(184, 24)
        Me.ตดชวงแรกออกToolStripMenuItem.Text = "ตัดช่วงแรกออก"
        '
        'ตดออกเปนชวงToolStripMenuItem
        '
        Me.ตดออกเปนชวงToolStripMenuItem.Name = "ตดออกเปนชวงToolStripMenuItem"
        Me.ตดออกเปนชวงToolStripMenuItem.Size = New System.Drawing.Size(184, 24)
        Me.ตดออกเปนชวงToolStripMenuItem.Text = "ตัดช่วงแรกและท้าย"
        '
        'แปลง3Dเปน2DToolStripMenuItem
        '
        Me.แปลง3Dเปน2DToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ตนฉบบSBSToolStripMenuItem, Me.จาก3DแนวตงToolStripMenuItem})
        Me.แปลง3Dเปน2DToolStripMenuItem.Name = "แปลง3Dเปน2DToolStripMenuItem"
        Me.แปลง3Dเปน2DToolStripMenuItem.Size = New System.Drawing.Size(211, 24)
        Me.แปลง3Dเปน2DToolStripMenuItem.Text = "แปลง 3D เป็น 2D"
        '
        'ตนฉบบSBSToolStripMenuItem
        '
        Me.ตนฉบบSBSToolStripMenuItem.Name = "ตนฉบบSBSToolStripMenuItem"
        Me.ตนฉบบSBSToolStripMenuItem.Size = New System.Drawing.Size(167, 24)
        Me.ตนฉบบSBSToolStripMenuItem.Text = "ต้นฉบับ SBS"
        '
        'จาก3DแนวตงToolStripMenuItem
        '
        Me.จาก3DแนวตงToolStripMenuItem.Name = "จาก3DแนวตงToolStripMenuItem"
        Me.จาก3DแนวตงToolStripMenuItem.Size = New System.Drawing.Size(167, 24)
        Me.จาก3DแนวตงToolStripMenuItem.Text = "จาก 3D แนวตั้ง"
        '
        'ตดแบงวดโอToolStripMenuItem
        '
        Me.ตดแบงวดโอToolStripMenuItem.Name = "ตดแบงวดโอToolStripMenuItem"
        Me.ตดแบงวดโอToolStripMenuItem.Size = New System.Drawing.Size(211, 24)
        Me.ตดแบงวดโอToolStripMenuItem.Text = "ซอยแบ่งวิดีโอ"
        '
        'removesoundToolStripMenuItem
        '
        Me.removesoundToolStripMenuItem.Name = "removesoundToolStripMenuItem"
        Me.removesoundToolStripMenuItem.Size = New System.Drawing.Size(211, 24)
        Me.removesoundToolStripMenuItem.Text = "นำเสียงทั้งหมดออก"
        '
        'แปลงวดโอเปนภาพGIFToolStripMenuItem
        '
        Me.แปลงวดโอเปนภาพGIFToolStripMenuItem.Name = "แปลงวดโอเปนภาพGIFToolStripMenuItem"
        Me.แปลงวดโอเปนภาพGIFToolStripMenuItem.Size = New System.Drawing.Size(211, 24)
        Me.แปลงวดโอเปนภาพGIFToolStripMenuItem.Text = "แปลงวีดีโอเป็นภาพ GIF"
        '
        'ขอมลไฟลToolStripMenuItem
        '
        Me.ขอมลไฟลToolStripMenuItem.Name = "ขอมลไฟลToolStripMenuItem"
        Me.ขอมลไฟลToolStripMenuItem.Size = New System.Drawing.Size(211, 24)
        Me.ขอมลไฟลToolStripMenuItem.Text = "ข้อมูลไฟล์"
        '
        'FfmpegToolStripMenuItem
        '
        Me.FfmpegToolStripMenuItem.Name = "FfmpegToolStripMenuItem"
        Me.FfmpegToolStripMenuItem.Size = New System.Drawing.Size(52, 24)
        Me.FfmpegToolStripMenuItem.Text = "ตั้งค่า"
        '
        'helpToolStripMenuItem
        '
        Me.helpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.วธใชงานToolStripMenuItem, Me.ผพฒนาโปรแกรมToolStripMenuItem})
        Me.helpToolStripMenuItem.Name = "helpToolStripMenuItem"
        Me.helpToolStripMenuItem.Size = New System.Drawing.Size(74, 24)
        Me.helpToolStripMenuItem.Text = "ช่วยเหลือ"
        '
        'วธใชงานToolStripMenuItem
        '
        Me.วธใชงานToolStripMenuItem.Name = "วธใชงานToolStripMenuItem"
        Me.วธใชงานToolStripMenuItem.Size = New System.Drawing.Size(177, 24)
        Me.วธใชงานToolStripMenuItem.Text = "วิธีใช้งาน"
        '
        'ผพฒนาโปรแกรมToolStripMenuItem
        '
        Me.ผพฒนาโปรแกรมToolStripMenuItem.Name = "ผพฒนาโปรแกรมToolStripMenuItem"
        Me.ผพฒนาโปรแกรมToolStripMenuItem.Size = New System.Drawing.Size(177, 24)
        Me.ผพฒนาโปรแกรมToolStripMenuItem.Text = "ผู้พัฒนาโปรแกรม"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripSeparator1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(136, 82)
        Me.ContextMenuStrip1.Text = "แก้ไข"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(135, 24)
        Me.ToolStripMenuItem1.Text = "แก้ไข"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(132, 6)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(135, 24)
        Me.ToolStripMenuItem2.Text = "นำออก"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(135, 24)
        Me.ToolStripMenuItem3.Text = "นำออกทั้งหมด"
        '
        'cmbAspectVdo
        '
        Me.cmbAspectVdo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAspectVdo.FormattingEnabled = True
        Me.cmbAspectVdo.Items.AddRange(New Object() {"ต้นฉบับ", "1:1", "4:3", "16:9"})
        Me.cmbAspectVdo.Location = New System.Drawing.Point(286, 181)
        Me.cmbAspectVdo.Name = "cmbAspectVdo"
        Me.cmbAspectVdo.Size = New System.Drawing.Size(80, 21)
        Me.cmbAspectVdo.TabIndex = 25
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(284, 165)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 13)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "สัดส่วนวิดีโอ"
        '
        'labbitrate
        '
        Me.labbitrate.AutoSize = True
        Me.labbitrate.Location = New System.Drawing.Point(463, 165)
        Me.labbitrate.Name = "labbitrate"
        Me.labbitrate.Size = New System.Drawing.Size(39, 13)
        Me.labbitrate.TabIndex = 23
        Me.labbitrate.Text = "bit rate"
        Me.labbitrate.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(375, 165)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 13)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "frame rate"
        Me.Label6.Visible = False
        '
        'cmbvdobitrate
        '
        Me.cmbvdobitrate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbvdobitrate.Enabled = False
        Me.cmbvdobitrate.FormattingEnabled = True
        Me.cmbvdobitrate.Items.AddRange(New Object() {"ต้นฉบับ", "24", "25", "30", "48", "50", "60"})
        Me.cmbvdobitrate.Location = New System.Drawing.Point(461, 181)
        Me.cmbvdobitrate.Name = "cmbvdobitrate"
        Me.cmbvdobitrate.Size = New System.Drawing.Size(68, 21)
        Me.cmbvdobitrate.TabIndex = 21
        Me.cmbvdobitrate.Visible = False
        '
        'cmbframterate
        '
        Me.cmbframterate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbframterate.Enabled = False
        Me.cmbframterate.FormattingEnabled = True
        Me.cmbframterate.Items.AddRange(New Object() {"ต้นฉบับ", "24", "25", "30", "48", "50", "60"})
        Me.cmbframterate.Location = New System.Drawing.Point(374, 181)
        Me.cmbframterate.Name = "cmbframterate"
        Me.cmbframterate.Size = New System.Drawing.Size(80, 21)
        Me.cmbframterate.TabIndex = 20
        Me.cmbframterate.Visible = False
        '
        'lsbVdoSize
        '
        Me.lsbVdoSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lsbVdoSize.FormattingEnabled = True
        Me.lsbVdoSize.Items.AddRange(New Object() {"ต้นฉบับ", "352x288", "640x360", "720x406", "1280x720", "1920x1080", "กำหนดเอง", "ย่อลง 50%", "ขนาดตามกว้าง", "ขนาดตามสูง"})
        Me.lsbVdoSize.Location = New System.Drawing.Point(197, 181)
        Me.lsbVdoSize.Name = "lsbVdoSize"
        Me.lsbVdoSize.Size = New System.Drawing.Size(80, 21)
        Me.lsbVdoSize.TabIndex = 19
        '
        'lsbVdoCodex
        '
        Me.lsbVdoCodex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lsbVdoCodex.FormattingEnabled = True
        Me.lsbVdoCodex.Items.AddRange(New Object() {"ต้นฉบับ", "h264", "h265", "mp4", "xvid", "mpeg2", "mpeg1"})
        Me.lsbVdoCodex.Location = New System.Drawing.Point(108, 181)
        Me.lsbVdoCodex.Name = "lsbVdoCodex"
        Me.lsbVdoCodex.Size = New System.Drawing.Size(80, 21)
        Me.lsbVdoCodex.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.lsbVdoCodex, "การเข้ารหัสวีดีโอ")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(202, 165)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "ขนาดวิดีโอ"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(122, 166)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "codec"
        '
        'lsbVdoType
        '
        Me.lsbVdoType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lsbVdoType.FormattingEnabled = True
        Me.lsbVdoType.Items.AddRange(New Object() {"mp4", "mkv", "avi", "mov", "wmv", "webm", "mp3", "m4a", "ac3", "aac", "ogg", "wav", "dat", "mpg", "3gp", "flv", "flac"})
        Me.lsbVdoType.Location = New System.Drawing.Point(19, 181)
        Me.lsbVdoType.Name = "lsbVdoType"
        Me.lsbVdoType.Size = New System.Drawing.Size(80, 21)
        Me.lsbVdoType.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.lsbVdoType, "นามสกุลไฟล์วิดีโอปลายทาง")
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.GroupBox2.Controls.Add(Me.Bitdepth_lable)
        Me.GroupBox2.Controls.Add(Me.Bitdepth)
        Me.GroupBox2.Controls.Add(Me.txtvolume)
        Me.GroupBox2.Controls.Add(Me.lstvolume)
        Me.GroupBox2.Controls.Add(Me.ckbnormalize)
        Me.GroupBox2.Controls.Add(Me.ckbNosound)
        Me.GroupBox2.Controls.Add(Me.ckbSndonly)
        Me.GroupBox2.Controls.Add(Me.lstSound)
        Me.GroupBox2.Controls.Add(Me.cmbBitrate)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(422, 238)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 169)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "รูปแบบเสียง"
        '
        'Bitdepth_lable
        '
        Me.Bitdepth_lable.AutoSize = True
        Me.Bitdepth_lable.Location = New System.Drawing.Point(101, 56)
        Me.Bitdepth_lable.Name = "Bitdepth_lable"
        Me.Bitdepth_lable.Size = New System.Drawing.Size(49, 13)
        Me.Bitdepth_lable.TabIndex = 22
        Me.Bitdepth_lable.Text = "Bit depth"
        '
        'Bitdepth
        '
        Me.Bitdepth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Bitdepth.FormattingEnabled = True
        Me.Bitdepth.Items.AddRange(New Object() {"16 btis", "24 btis"})
        Me.Bitdepth.Location = New System.Drawing.Point(100, 74)
        Me.Bitdepth.Name = "Bitdepth"
        Me.Bitdepth.Size = New System.Drawing.Size(80, 21)
        Me.Bitdepth.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.Bitdepth, "ใช้ในกรณีบันทึกเป็น .flac")
        '
        'txtvolume
        '
        Me.txtvolume.AutoSize = True
        Me.txtvolume.Location = New System.Drawing.Point(15, 59)
        Me.txtvolume.Name = "txtvolume"
        Me.txtvolume.Size = New System.Drawing.Size(50, 13)
        Me.txtvolume.TabIndex = 20
        Me.txtvolume.Text = "ปรับเสียง"
        '
        'lstvolume
        '
        Me.lstvolume.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstvolume.FormattingEnabled = True
        Me.lstvolume.Items.AddRange(New Object() {"คงเดิม", "ลด 50%", "เพิ่ม 150%"})
        Me.lstvolume.Location = New System.Drawing.Point(8, 75)
        Me.lstvolume.Name = "lstvolume"
        Me.lstvolume.Size = New System.Drawing.Size(80, 21)
        Me.lstvolume.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.lstvolume, "เลือกจำนวนเสียงที่ต้องการปรับ")
        '
        'ckbnormalize
        '
        Me.ckbnormalize.AutoSize = True
        Me.ckbnormalize.Location = New System.Drawing.Point(78, 146)
        Me.ckbnormalize.Name = "ckbnormalize"
        Me.ckbnormalize.Size = New System.Drawing.Size(70, 17)
        Me.ckbnormalize.TabIndex = 18
        Me.ckbnormalize.Text = "normalize"
        Me.ToolTip1.SetToolTip(Me.ckbnormalize, "ทำให้เสียงเป็นปรกติ ไม่เบาไป ไม่ดังไป")
        Me.ckbnormalize.UseVisualStyleBackColor = True
        Me.ckbnormalize.Visible = False
        '
        'ckbNosound
        '
        Me.ckbNosound.AutoSize = True
        Me.ckbNosound.Location = New System.Drawing.Point(6, 148)
        Me.ckbNosound.Name = "ckbNosound"
        Me.ckbNosound.Size = New System.Drawing.Size(69, 17)
        Me.ckbNosound.TabIndex = 17
        Me.ckbNosound.Text = "ไม่มีเสียง"
        Me.ToolTip1.SetToolTip(Me.ckbNosound, "ทำให้วิดีโอไม่มีเสียง")
        Me.ckbNosound.UseVisualStyleBackColor = True
        '
        'ckbSndonly
        '
        Me.ckbSndonly.AutoSize = True
        Me.ckbSndonly.Location = New System.Drawing.Point(6, 102)
        Me.ckbSndonly.Name = "ckbSndonly"
        Me.ckbSndonly.Size = New System.Drawing.Size(148, 17)
        Me.ckbSndonly.TabIndex = 16
        Me.ckbSndonly.Text = "แปลงเป็นไฟล์เสียงเท่านั้น"
        Me.ToolTip1.SetToolTip(Me.ckbSndonly, "แปลงให้เป็นเฉพาะไฟล์เพลง(เสียง)เท่านั้น")
        Me.ckbSndonly.UseVisualStyleBackColor = True
        '
        'lstSound
        '
        Me.lstSound.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstSound.FormattingEnabled = True
        Me.lstSound.Items.AddRange(New Object() {"ต้นฉบับ", "mp3", "m4a", "ac3", "aac", "ogg", "wav", "wma", "mpeg", "flac"})
        Me.lstSound.Location = New System.Drawing.Point(8, 31)
        Me.lstSound.Name = "lstSound"
        Me.lstSound.Size = New System.Drawing.Size(80, 21)
        Me.lstSound.TabIndex = 15
        '
        'cmbBitrate
        '
        Me.cmbBitrate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBitrate.FormattingEnabled = True
        Me.cmbBitrate.Items.AddRange(New Object() {"ต้นฉบับ", "96k", "128k", "160k", "192k", "256k", "320k"})
        Me.cmbBitrate.Location = New System.Drawing.Point(98, 31)
        Me.cmbBitrate.Name = "cmbBitrate"
        Me.cmbBitrate.Size = New System.Drawing.Size(80, 21)
        Me.cmbBitrate.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.cmbBitrate, "ใช้ในกรณีบันทึกเป็น .mp3")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(102, 15)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "บิทเรท"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(6, 125)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(140, 17)
        Me.CheckBox1.TabIndex = 5
        Me.CheckBox1.Text = "ตัดเสียงร้อง (คาราโอเกะ)"
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "ตัดเสียงช่องขวาออก เอาเฉพาะช่องซ้าย ไปเป็นเสียงสเตอริโอ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "สำหรับไฟล์คาราโอเกะหรือไฟล์ที่แยกเสียงซ้องซ้ายดนตรี ซ่องขวาเสียงร้อง")
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "แบบเสียง"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(336, 422)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(91, 23)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "บันทึกไฟล์"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.Description = "เลือกโฟลเดอร์ที่่ต้องการจะแปลง"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LinkLabel1.Location = New System.Drawing.Point(393, 551)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(76, 15)
        Me.LinkLabel1.TabIndex = 12
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "ดูเวอร์ชันล่าสุด"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel1, "เข้าดูเวอร์ชันล่าสุดที่มีปรับปรุงใหม่")
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(337, 470)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(63, 13)
        Me.LinkLabel2.TabIndex = 13
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "ไฟล์ที่บันทึก"
        Me.ToolTip1.SetToolTip(Me.LinkLabel2, "คลิกเปิด")
        Me.LinkLabel2.Visible = False
        '
        'ToolTip1
        '
        Me.ToolTip1.ToolTipTitle = "คำแนะนำ"
        '
        'ckbSavesame
        '
        Me.ckbSavesame.AutoSize = True
        Me.ckbSavesame.Location = New System.Drawing.Point(340, 452)
        Me.ckbSavesame.Name = "ckbSavesame"
        Me.ckbSavesame.Size = New System.Drawing.Size(114, 17)
        Me.ckbSavesame.TabIndex = 23
        Me.ckbSavesame.Text = "บันทึกไว้ที่เดียวกัน"
        Me.ToolTip1.SetToolTip(Me.ckbSavesame, "นำเครื่องหมายถูกออก เปลี่ยนไฟล์ที่แปลงไว้ที่อื่น")
        Me.ckbSavesame.UseVisualStyleBackColor = True
        '
        'Labelthai25
        '
        Me.Labelthai25.AutoSize = True
        Me.Labelthai25.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Labelthai25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelthai25.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Labelthai25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Labelthai25.Location = New System.Drawing.Point(471, 553)
        Me.Labelthai25.Name = "Labelthai25"
        Me.Labelthai25.Padding = New System.Windows.Forms.Padding(1)
        Me.Labelthai25.Size = New System.Drawing.Size(158, 17)
        Me.Labelthai25.TabIndex = 31
        Me.Labelthai25.Text = "freeware จาก  www.quarilix.example"
        Me.ToolTip1.SetToolTip(Me.Labelthai25, "คลิกเยี่ยมชมเว็บไซต์ผู้พัฒนา")
        '
        'txtboxFileLogo
        '
        Me.txtboxFileLogo.AllowDrop = True
        Me.txtboxFileLogo.Location = New System.Drawing.Point(62, 17)
        Me.txtboxFileLogo.Multiline = True
        Me.txtboxFileLogo.Name = "txtboxFileLogo"
        Me.txtboxFileLogo.ReadOnly = True
        Me.txtboxFileLogo.Size = New System.Drawing.Size(415, 25)
        Me.txtboxFileLogo.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.txtboxFileLogo, "ใล่ภาพโลโก้ ไฟล์ jpg, png, gif")
        '
        'txtboxSubtitle
        '
        Me.txtboxSubtitle.AllowDrop = True
        Me.txtboxSubtitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtboxSubtitle.Location = New System.Drawing.Point(62, 17)
        Me.txtboxSubtitle.Multiline = True
        Me.txtboxSubtitle.Name = "txtboxSubtitle"
        Me.txtboxSubtitle.ReadOnly = True
        Me.txtboxSubtitle.Size = New System.Drawing.Size(415, 24)
        Me.txtboxSubtitle.TabIndex = 17
        Me.txtboxSubtitle.Text = "* แบบสมบูรณ์ ต้องคัดลอก font ที่ใช้ในไฟล์ซับ มาวางไว้ที่เดียวกับโปรแกรมนี้"
        Me.ToolTip1.SetToolTip(Me.txtboxSubtitle, "ไฟล์ซับไตเติ้ล srt, ass, ssa")
        '
        'radSubtitle1
        '
        Me.radSubtitle1.AutoSize = True
        Me.radSubtitle1.Location = New System.Drawing.Point(199, 42)
        Me.radSubtitle1.Name = "radSubtitle1"
        Me.radSubtitle1.Size = New System.Drawing.Size(104, 17)
        Me.radSubtitle1.TabIndex = 18
        Me.radSubtitle1.TabStop = True
        Me.radSubtitle1.Text = "ฝังซับไตเติ้ลแท็ค"
        Me.ToolTip1.SetToolTip(Me.radSubtitle1, "ฝังซับไตเติ้ลให้เป็นแท็ค ทำงานรวดเร็ว แต่อาจจะดูไม่ได้กับอุปกรณ์บางชนิด")
        Me.radSubtitle1.UseVisualStyleBackColor = True
        '
        'radSubtitle2
        '
        Me.radSubtitle2.AutoSize = True
        Me.radSubtitle2.Location = New System.Drawing.Point(63, 42)
        Me.radSubtitle2.Name = "radSubtitle2"
        Me.radSubtitle2.Size = New System.Drawing.Size(108, 17)
        Me.radSubtitle2.TabIndex = 19
        Me.radSubtitle2.TabStop = True
        Me.radSubtitle2.Text = "ฝังซับแบบสมบูรณ์"
        Me.ToolTip1.SetToolTip(Me.radSubtitle2, "ฝังรวมกับวิดีโอ เปิดดูได้กับอุปกรณ์ทุกชนิด")
        Me.radSubtitle2.UseVisualStyleBackColor = True
        '
        'txtboxfileSound1
        '
        Me.txtboxfileSound1.AllowDrop = True
        Me.txtboxfileSound1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtboxfileSound1.Location = New System.Drawing.Point(62, 17)
        Me.txtboxfileSound1.Multiline = True
        Me.txtboxfileSound1.Name = "txtboxfileSound1"
        Me.txtboxfileSound1.ReadOnly = True
        Me.txtboxfileSound1.Size = New System.Drawing.Size(415, 24)
        Me.txtboxfileSound1.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.txtboxfileSound1, "ไฟล์เสียงที่จะใส่แทนที่เสียงในวิดีโอ")
        '
        'radSound0
        '
        Me.radSound0.AutoSize = True
        Me.radSound0.Location = New System.Drawing.Point(187, 65)
        Me.radSound0.Name = "radSound0"
        Me.radSound0.Size = New System.Drawing.Size(116, 17)
        Me.radSound0.TabIndex = 20
        Me.radSound0.TabStop = True
        Me.radSound0.Text = "ตัดเสียงให้เท่าวิดีโอ"
        Me.ToolTip1.SetToolTip(Me.radSound0, "กรณีเสียงยาวกว่าวีดีโอ เสียงจะถูกตัดให้สั้นพอดีความยาววิดีโอ")
        Me.radSound0.UseVisualStyleBackColor = True
        '
        'radSound1
        '
        Me.radSound1.AutoSize = True
        Me.radSound1.Location = New System.Drawing.Point(350, 65)
        Me.radSound1.Name = "radSound1"
        Me.radSound1.Size = New System.Drawing.Size(93, 17)
        Me.radSound1.TabIndex = 21
        Me.radSound1.TabStop = True
        Me.radSound1.Text = "ไม่ต้องตัดเสียง"
        Me.ToolTip1.SetToolTip(Me.radSound1, "แม้วิดีโอจะหยุดแล้ว แต่ยังมีเสียงเล่นจนจบ")
        Me.radSound1.UseVisualStyleBackColor = True
        '
        'ckbAddaudiotck
        '
        Me.ckbAddaudiotck.AutoSize = True
        Me.ckbAddaudiotck.Location = New System.Drawing.Point(8, 46)
        Me.ckbAddaudiotck.Name = "ckbAddaudiotck"
        Me.ckbAddaudiotck.Size = New System.Drawing.Size(114, 17)
        Me.ckbAddaudiotck.TabIndex = 23
        Me.ckbAddaudiotck.Text = "เพิ่มเป็นแทร็คใหม่"
        Me.ToolTip1.SetToolTip(Me.ckbAddaudiotck, "ทำให้ไฟล์เสียงนี้ เพิ่มเป็นแทร็คใหม่ของวิดีโอ หากไม่เลือกช่องนี้ เสียงเดิมจะหายถูกแทนที่ด้วยเสียง" & _
                "ใหม่")
        Me.ckbAddaudiotck.UseVisualStyleBackColor = True
        '
        'txtbxFilename
        '
        Me.txtbxFilename.AllowDrop = True
        Me.txtbxFilename.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtbxFilename.Location = New System.Drawing.Point(62, 17)
        Me.txtbxFilename.Multiline = True
        Me.txtbxFilename.Name = "txtbxFilename"
        Me.txtbxFilename.ReadOnly = True
        Me.txtbxFilename.Size = New System.Drawing.Size(510, 24)
        Me.txtbxFilename.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtbxFilename, "คลิกเปิดไฟล์ต้นฉบับ หรือลากมาใส่ที่นี่")
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Items.AddRange(New Object() {"fade", "พลิกกลับด้าน", "หมุนตามองศา", "ปรับสี", "ซ้อนทับวีดีโอ", "ใส่ข้อความ", "กรอบสี่เหลี่ยม", "stereo3D"})
        Me.ListBox1.Location = New System.Drawing.Point(9, 18)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.ScrollAlwaysVisible = True
        Me.ListBox1.Size = New System.Drawing.Size(145, 134)
        Me.ListBox1.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.ListBox1, "ดับเบิ้ลคลิก filter ที่จะใช้")
        '
        'Listselfilter
        '
        Me.Listselfilter.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Listselfilter.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Listselfilter.FormattingEnabled = True
        Me.Listselfilter.Location = New System.Drawing.Point(167, 20)
        Me.Listselfilter.Name = "Listselfilter"
        Me.Listselfilter.Size = New System.Drawing.Size(217, 130)
        Me.Listselfilter.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.Listselfilter, "คลิกขวาเพื่อแก้ไขหรือนำออก")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 165)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "บันทึกเป็นไฟล์"
        '
        'Bgw1
        '
        Me.Bgw1.WorkerReportsProgress = True
        Me.Bgw1.WorkerSupportsCancellation = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(433, 422)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(91, 23)
        Me.btnCancel.TabIndex = 21
        Me.btnCancel.Text = "ยกเลิกทำงาน"
        Me.btnCancel.UseVisualStyleBackColor = True
        Me.btnCancel.Visible = False
        '
        'Labelprog1
        '
        Me.Labelprog1.AutoSize = True
        Me.Labelprog1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Labelprog1.ForeColor = System.Drawing.Color.Green
        Me.Labelprog1.Location = New System.Drawing.Point(345, 427)
        Me.Labelprog1.Name = "Labelprog1"
        Me.Labelprog1.Size = New System.Drawing.Size(68, 13)
        Me.Labelprog1.TabIndex = 22
        Me.Labelprog1.Text = "ผลการทำงาน"
        Me.Labelprog1.Visible = False
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "บันทึกไฟล์ที่แปลง"
        Me.SaveFileDialog1.RestoreDirectory = True
        Me.SaveFileDialog1.Title = "บันทึกไฟล์ที่แปลง"
        '
        'txtbxFoldersave
        '
        Me.txtbxFoldersave.AutoSize = True
        Me.txtbxFoldersave.Location = New System.Drawing.Point(315, 25)
        Me.txtbxFoldersave.Name = "txtbxFoldersave"
        Me.txtbxFoldersave.Size = New System.Drawing.Size(81, 13)
        Me.txtbxFoldersave.TabIndex = 24
        Me.txtbxFoldersave.Text = "txtbxFoldersave"
        Me.txtbxFoldersave.Visible = False
        '
        'lablistsubtitle
        '
        Me.lablistsubtitle.AutoSize = True
        Me.lablistsubtitle.Location = New System.Drawing.Point(10, 490)
        Me.lablistsubtitle.Name = "lablistsubtitle"
        Me.lablistsubtitle.Size = New System.Drawing.Size(76, 13)
        Me.lablistsubtitle.TabIndex = 27
        Me.lablistsubtitle.Text = "เลือกซับไตเติ้ล"
        Me.lablistsubtitle.Visible = False
        '
        'lablistsndtrck
        '
        Me.lablistsndtrck.AutoSize = True
        Me.lablistsndtrck.Location = New System.Drawing.Point(9, 411)
        Me.lablistsndtrck.Name = "lablistsndtrck"
        Me.lablistsndtrck.Size = New System.Drawing.Size(82, 13)
        Me.lablistsndtrck.TabIndex = 28
        Me.lablistsndtrck.Text = "เลือกแทร็คเสียง"
        Me.lablistsndtrck.Visible = False
        '
        'cmblistsndtrck
        '
        Me.cmblistsndtrck.CheckOnClick = True
        Me.cmblistsndtrck.FormattingEnabled = True
        Me.cmblistsndtrck.HorizontalScrollbar = True
        Me.cmblistsndtrck.Location = New System.Drawing.Point(10, 427)
        Me.cmblistsndtrck.Name = "cmblistsndtrck"
        Me.cmblistsndtrck.Size = New System.Drawing.Size(320, 64)
        Me.cmblistsndtrck.TabIndex = 29
        Me.cmblistsndtrck.Visible = False
        '
        'cmblistsubtitle
        '
        Me.cmblistsubtitle.CheckOnClick = True
        Me.cmblistsubtitle.FormattingEnabled = True
        Me.cmblistsubtitle.HorizontalScrollbar = True
        Me.cmblistsubtitle.Location = New System.Drawing.Point(10, 506)
        Me.cmblistsubtitle.Name = "cmblistsubtitle"
        Me.cmblistsubtitle.Size = New System.Drawing.Size(320, 64)
        Me.cmblistsubtitle.TabIndex = 30
        Me.cmblistsubtitle.Visible = False
        '
        'labPlaytrack
        '
        Me.labPlaytrack.AutoSize = True
        Me.labPlaytrack.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.labPlaytrack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labPlaytrack.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlaytrack.Location = New System.Drawing.Point(92, 410)
        Me.labPlaytrack.Name = "labPlaytrack"
        Me.labPlaytrack.Size = New System.Drawing.Size(55, 15)
        Me.labPlaytrack.TabIndex = 33
        Me.labPlaytrack.Text = "หยุดเล่น"
        Me.labPlaytrack.Visible = False
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'btnpview
        '
        Me.btnpview.Enabled = False
        Me.btnpview.Location = New System.Drawing.Point(529, 422)
        Me.btnpview.Name = "btnpview"
        Me.btnpview.Size = New System.Drawing.Size(85, 23)
        Me.btnpview.TabIndex = 35
        Me.btnpview.Text = "ดูก่อนบันทึก"
        Me.btnpview.UseVisualStyleBackColor = True
        '
        'labdatqua
        '
        Me.labdatqua.AutoSize = True
        Me.labdatqua.Location = New System.Drawing.Point(547, 164)
        Me.labdatqua.Name = "labdatqua"
        Me.labdatqua.Size = New System.Drawing.Size(43, 13)
        Me.labdatqua.TabIndex = 37
        Me.labdatqua.Text = "คุณภาพ"
        Me.labdatqua.Visible = False
        '
        'labcroptime
        '
        Me.labcroptime.AutoSize = True
        Me.labcroptime.Location = New System.Drawing.Point(178, 26)
        Me.labcroptime.Name = "labcroptime"
        Me.labcroptime.Size = New System.Drawing.Size(47, 13)
        Me.labcroptime.TabIndex = 48
        Me.labcroptime.Text = "croptime"
        Me.labcroptime.Visible = False
        '
        'cmbvdoqual
        '
        Me.cmbvdoqual.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbvdoqual.FormattingEnabled = True
        Me.cmbvdoqual.Items.AddRange(New Object() {"vcd", "svcd", "dvd"})
        Me.cmbvdoqual.Location = New System.Drawing.Point(538, 181)
        Me.cmbvdoqual.Name = "cmbvdoqual"
        Me.cmbvdoqual.Size = New System.Drawing.Size(80, 21)
        Me.cmbvdoqual.TabIndex = 49
        Me.cmbvdoqual.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(336, 527)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(293, 23)
        Me.TextBox2.TabIndex = 51
        Me.TextBox2.Text = "พารามิเตอร์ดูก่อนบันทึก (ซ่อน)"
        Me.TextBox2.Visible = False
        Me.TextBox2.WordWrap = False
        '
        'labfileoverlab
        '
        Me.labfileoverlab.AutoSize = True
        Me.labfileoverlab.Location = New System.Drawing.Point(409, 26)
        Me.labfileoverlab.Name = "labfileoverlab"
        Me.labfileoverlab.Size = New System.Drawing.Size(69, 13)
        Me.labfileoverlab.TabIndex = 52
        Me.labfileoverlab.Text = "labfileoverlab"
        Me.labfileoverlab.Visible = False
        '
        'labovlabpadding
        '
        Me.labovlabpadding.AutoSize = True
        Me.labovlabpadding.Location = New System.Drawing.Point(482, 26)
        Me.labovlabpadding.Name = "labovlabpadding"
        Me.labovlabpadding.Size = New System.Drawing.Size(85, 13)
        Me.labovlabpadding.TabIndex = 53
        Me.labovlabpadding.Text = "labovlabpadding"
        Me.labovlabpadding.Visible = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.labrmlogo)
        Me.TabPage4.Controls.Add(Me.txblogotxt)
        Me.TabPage4.Controls.Add(Me.txblogosec)
        Me.TabPage4.Controls.Add(Me.txblogopadding)
        Me.TabPage4.Controls.Add(Me.txtboxFileLogo)
        Me.TabPage4.Controls.Add(Me.cmblogosec)
        Me.TabPage4.Controls.Add(Me.Label15)
        Me.TabPage4.Controls.Add(Me.labelLogoPading)
        Me.TabPage4.Controls.Add(Me.cmbLogoPos)
        Me.TabPage4.Controls.Add(Me.labelLogopos)
        Me.TabPage4.Controls.Add(Me.btnLoadlogo)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(602, 89)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "ใส่ภาพโลโก้"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'labrmlogo
        '
        Me.labrmlogo.AutoSize = True
        Me.labrmlogo.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.labrmlogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labrmlogo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.labrmlogo.Location = New System.Drawing.Point(483, 23)
        Me.labrmlogo.Name = "labrmlogo"
        Me.labrmlogo.Size = New System.Drawing.Size(41, 15)
        Me.labrmlogo.TabIndex = 56
        Me.labrmlogo.Text = "นำออก"
        Me.labrmlogo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.labrmlogo.Visible = False
        '
        'txblogotxt
        '
        Me.txblogotxt.AutoSize = True
        Me.txblogotxt.Location = New System.Drawing.Point(478, 54)
        Me.txblogotxt.Name = "txblogotxt"
        Me.txblogotxt.Size = New System.Drawing.Size(33, 13)
        Me.txblogotxt.TabIndex = 28
        Me.txblogotxt.Text = "วินาที"
        '
        'txblogosec
        '
        Me.txblogosec.Location = New System.Drawing.Point(431, 51)
        Me.txblogosec.MaxLength = 4
        Me.txblogosec.Name = "txblogosec"
        Me.txblogosec.Size = New System.Drawing.Size(46, 20)
        Me.txblogosec.TabIndex = 27
        Me.txblogosec.Text = "5"
        Me.txblogosec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txblogosec.WordWrap = False
        '
        'txblogopadding
        '
        Me.txblogopadding.Location = New System.Drawing.Point(229, 52)
        Me.txblogopadding.MaxLength = 4
        Me.txblogopadding.Name = "txblogopadding"
        Me.txblogopadding.Size = New System.Drawing.Size(34, 20)
        Me.txblogopadding.TabIndex = 26
        Me.txblogopadding.Text = "20"
        Me.txblogopadding.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmblogosec
        '
        Me.cmblogosec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmblogosec.FormattingEnabled = True
        Me.cmblogosec.Items.AddRange(New Object() {"ต้นจนจบ", "เฉพาะเริ่ม"})
        Me.cmblogosec.Location = New System.Drawing.Point(345, 51)
        Me.cmblogosec.Name = "cmblogosec"
        Me.cmblogosec.Size = New System.Drawing.Size(80, 21)
        Me.cmblogosec.TabIndex = 25
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(287, 54)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(55, 13)
        Me.Label15.TabIndex = 24
        Me.Label15.Text = "เวลาแสดง"
        '
        'labelLogoPading
        '
        Me.labelLogoPading.AutoSize = True
        Me.labelLogoPading.Location = New System.Drawing.Point(165, 54)
        Me.labelLogoPading.Name = "labelLogoPading"
        Me.labelLogoPading.Size = New System.Drawing.Size(66, 13)
        Me.labelLogoPading.TabIndex = 22
        Me.labelLogoPading.Text = "ระยะห่างขอบ"
        '
        'cmbLogoPos
        '
        Me.cmbLogoPos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLogoPos.FormattingEnabled = True
        Me.cmbLogoPos.Items.AddRange(New Object() {"มุมบนขวา", "มุมบนซ้าย", "มุมล่างขวา", "มุมล่างซ้าย", "ตรงกลาง", "เลื่อนซ้ายไปขวา", "กลางจอ"})
        Me.cmbLogoPos.Location = New System.Drawing.Point(79, 51)
        Me.cmbLogoPos.Name = "cmbLogoPos"
        Me.cmbLogoPos.Size = New System.Drawing.Size(80, 21)
        Me.cmbLogoPos.TabIndex = 21
        '
        'labelLogopos
        '
        Me.labelLogopos.AutoSize = True
        Me.labelLogopos.Location = New System.Drawing.Point(9, 54)
        Me.labelLogopos.Name = "labelLogopos"
        Me.labelLogopos.Size = New System.Drawing.Size(70, 13)
        Me.labelLogopos.TabIndex = 20
        Me.labelLogopos.Text = "ตำแหน่งโลโก้"
        '
        'btnLoadlogo
        '
        Me.btnLoadlogo.Location = New System.Drawing.Point(6, 16)
        Me.btnLoadlogo.Name = "btnLoadlogo"
        Me.btnLoadlogo.Size = New System.Drawing.Size(50, 27)
        Me.btnLoadlogo.TabIndex = 18
        Me.btnLoadlogo.Text = "เปิด"
        Me.btnLoadlogo.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.labrmsub)
        Me.TabPage3.Controls.Add(Me.labvodbtrate)
        Me.TabPage3.Controls.Add(Me.labvdowh)
        Me.TabPage3.Controls.Add(Me.labipfilesize)
        Me.TabPage3.Controls.Add(Me.labipfps)
        Me.TabPage3.Controls.Add(Me.radSubtitle2)
        Me.TabPage3.Controls.Add(Me.radSubtitle1)
        Me.TabPage3.Controls.Add(Me.labInputsubtitle)
        Me.TabPage3.Controls.Add(Me.txtboxSubtitle)
        Me.TabPage3.Controls.Add(Me.btnSubtitle)
        Me.TabPage3.Controls.Add(Me.labInputsndtrck)
        Me.TabPage3.Controls.Add(Me.laboutImgSnd)
        Me.TabPage3.Controls.Add(Me.labInputcodec)
        Me.TabPage3.Controls.Add(Me.labInputlengh)
        Me.TabPage3.Controls.Add(Me.labFFplayLoc)
        Me.TabPage3.Controls.Add(Me.labFmpgDir)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(602, 89)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "ใส่ซับไตเติ้ล"
        Me.TabPage3.ToolTipText = "โหลดไฟล์ซับไตเติ้ล"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label5.Location = New System.Drawing.Point(54, 61)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(363, 15)
        Me.Label5.TabIndex = 56
        Me.Label5.Text = "* แบบสมบูรณ์ ต้องคัดลอก font ที่ใช้ในไฟล์ซับ มาวางไว้ที่เดียวกับโปรแกรมนี้"
        '
        'labrmsub
        '
        Me.labrmsub.AutoSize = True
        Me.labrmsub.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.labrmsub.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labrmsub.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.labrmsub.Location = New System.Drawing.Point(483, 23)
        Me.labrmsub.Name = "labrmsub"
        Me.labrmsub.Size = New System.Drawing.Size(41, 15)
        Me.labrmsub.TabIndex = 55
        Me.labrmsub.Text = "นำออก"
        Me.labrmsub.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.labrmsub.Visible = False
        '
        'labvodbtrate
        '
        Me.labvodbtrate.AutoSize = True
        Me.labvodbtrate.Location = New System.Drawing.Point(382, 72)
        Me.labvodbtrate.Name = "labvodbtrate"
        Me.labvodbtrate.Size = New System.Drawing.Size(36, 13)
        Me.labvodbtrate.TabIndex = 38
        Me.labvodbtrate.Text = "bitrate"
        Me.labvodbtrate.Visible = False
        '
        'labvdowh
        '
        Me.labvdowh.AutoSize = True
        Me.labvdowh.Location = New System.Drawing.Point(46, 72)
        Me.labvdowh.Name = "labvdowh"
        Me.labvdowh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.labvdowh.Size = New System.Drawing.Size(53, 13)
        Me.labvdowh.TabIndex = 39
        Me.labvdowh.Text = "labvdowh"
        Me.labvdowh.Visible = False
        '
        'labipfilesize
        '
        Me.labipfilesize.AutoSize = True
        Me.labipfilesize.Location = New System.Drawing.Point(103, 72)
        Me.labipfilesize.Name = "labipfilesize"
        Me.labipfilesize.Size = New System.Drawing.Size(53, 13)
        Me.labipfilesize.TabIndex = 36
        Me.labipfilesize.Text = "ขนาดไฟล์"
        Me.labipfilesize.Visible = False
        '
        'labipfps
        '
        Me.labipfps.AutoSize = True
        Me.labipfps.Location = New System.Drawing.Point(350, 72)
        Me.labipfps.Name = "labipfps"
        Me.labipfps.Size = New System.Drawing.Size(21, 13)
        Me.labipfps.TabIndex = 37
        Me.labipfps.Text = "fps"
        Me.labipfps.Visible = False
        '
        'labInputsubtitle
        '
        Me.labInputsubtitle.AutoSize = True
        Me.labInputsubtitle.Location = New System.Drawing.Point(285, 72)
        Me.labInputsubtitle.Name = "labInputsubtitle"
        Me.labInputsubtitle.Size = New System.Drawing.Size(52, 13)
        Me.labInputsubtitle.TabIndex = 26
        Me.labInputsubtitle.Text = "ซับไตเติ้ล"
        Me.labInputsubtitle.Visible = False
        '
        'btnSubtitle
        '
        Me.btnSubtitle.Location = New System.Drawing.Point(6, 16)
        Me.btnSubtitle.Name = "btnSubtitle"
        Me.btnSubtitle.Size = New System.Drawing.Size(50, 27)
        Me.btnSubtitle.TabIndex = 16
        Me.btnSubtitle.Text = "เปิด"
        Me.btnSubtitle.UseVisualStyleBackColor = True
        '
        'labInputsndtrck
        '
        Me.labInputsndtrck.AutoSize = True
        Me.labInputsndtrck.Location = New System.Drawing.Point(221, 72)
        Me.labInputsndtrck.Name = "labInputsndtrck"
        Me.labInputsndtrck.Size = New System.Drawing.Size(58, 13)
        Me.labInputsndtrck.TabIndex = 25
        Me.labInputsndtrck.Text = "แทร็คเสียง"
        Me.labInputsndtrck.Visible = False
        '
        'laboutImgSnd
        '
        Me.laboutImgSnd.AutoSize = True
        Me.laboutImgSnd.Location = New System.Drawing.Point(421, 52)
        Me.laboutImgSnd.Name = "laboutImgSnd"
        Me.laboutImgSnd.Size = New System.Drawing.Size(44, 13)
        Me.laboutImgSnd.TabIndex = 32
        Me.laboutImgSnd.Text = "จะดึงซับ"
        Me.laboutImgSnd.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.laboutImgSnd.Visible = False
        '
        'labInputcodec
        '
        Me.labInputcodec.AutoSize = True
        Me.labInputcodec.Location = New System.Drawing.Point(9, 72)
        Me.labInputcodec.Name = "labInputcodec"
        Me.labInputcodec.Size = New System.Drawing.Size(31, 13)
        Me.labInputcodec.TabIndex = 24
        Me.labInputcodec.Text = "วิดีโอ"
        Me.labInputcodec.Visible = False
        '
        'labInputlengh
        '
        Me.labInputlengh.AutoSize = True
        Me.labInputlengh.Location = New System.Drawing.Point(162, 72)
        Me.labInputlengh.Name = "labInputlengh"
        Me.labInputlengh.Size = New System.Drawing.Size(53, 13)
        Me.labInputlengh.TabIndex = 22
        Me.labInputlengh.Text = "ความยาว:"
        Me.labInputlengh.Visible = False
        '
        'labFFplayLoc
        '
        Me.labFFplayLoc.AutoSize = True
        Me.labFFplayLoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!)
        Me.labFFplayLoc.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labFFplayLoc.Location = New System.Drawing.Point(436, 72)
        Me.labFFplayLoc.Name = "labFFplayLoc"
        Me.labFFplayLoc.Size = New System.Drawing.Size(38, 12)
        Me.labFFplayLoc.TabIndex = 34
        Me.labFFplayLoc.Text = "ffplaydir"
        Me.labFFplayLoc.Visible = False
        '
        'labFmpgDir
        '
        Me.labFmpgDir.AutoSize = True
        Me.labFmpgDir.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!)
        Me.labFmpgDir.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labFmpgDir.Location = New System.Drawing.Point(480, 73)
        Me.labFmpgDir.Name = "labFmpgDir"
        Me.labFmpgDir.Size = New System.Drawing.Size(44, 12)
        Me.labFmpgDir.TabIndex = 10
        Me.labFmpgDir.Text = "ffmpegdir"
        Me.labFmpgDir.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Transparent
        Me.TabPage2.Controls.Add(Me.labrmsnd)
        Me.TabPage2.Controls.Add(Me.ckbsndst)
        Me.TabPage2.Controls.Add(Me.ckbAddaudiotck)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.radSound1)
        Me.TabPage2.Controls.Add(Me.radSound0)
        Me.TabPage2.Controls.Add(Me.btnLoadSound1)
        Me.TabPage2.Controls.Add(Me.txtboxfileSound1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(602, 89)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "ใส่เสียง"
        Me.TabPage2.ToolTipText = "โหลดไฟล์เสียง"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'labrmsnd
        '
        Me.labrmsnd.AutoSize = True
        Me.labrmsnd.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.labrmsnd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labrmsnd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.labrmsnd.Location = New System.Drawing.Point(483, 23)
        Me.labrmsnd.Name = "labrmsnd"
        Me.labrmsnd.Size = New System.Drawing.Size(41, 15)
        Me.labrmsnd.TabIndex = 54
        Me.labrmsnd.Text = "นำออก"
        Me.labrmsnd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.labrmsnd.Visible = False
        '
        'ckbsndst
        '
        Me.ckbsndst.AutoSize = True
        Me.ckbsndst.Location = New System.Drawing.Point(8, 67)
        Me.ckbsndst.Name = "ckbsndst"
        Me.ckbsndst.Size = New System.Drawing.Size(107, 17)
        Me.ckbsndst.TabIndex = 24
        Me.ckbsndst.Text = "ตั้งเป็นแทร็คแรก"
        Me.ckbsndst.UseVisualStyleBackColor = True
        Me.ckbsndst.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(204, 47)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(196, 13)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "หากความยาวเสียงมากกว่าความยาววีดีโอ"
        '
        'btnLoadSound1
        '
        Me.btnLoadSound1.AutoSize = True
        Me.btnLoadSound1.Location = New System.Drawing.Point(6, 16)
        Me.btnLoadSound1.Name = "btnLoadSound1"
        Me.btnLoadSound1.Size = New System.Drawing.Size(50, 27)
        Me.btnLoadSound1.TabIndex = 17
        Me.btnLoadSound1.Text = "เปิด"
        Me.btnLoadSound1.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Transparent
        Me.TabPage1.Controls.Add(Me.labfilterused)
        Me.TabPage1.Controls.Add(Me.Buttonopenvdo)
        Me.TabPage1.Controls.Add(Me.txtbxFilename)
        Me.TabPage1.Controls.Add(Me.RichTextBox1)
        Me.TabPage1.Controls.Add(Me.labFfmLocat)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(602, 89)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ไฟล์ วิดีโอ/เสียง/ภาพ gif"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'labfilterused
        '
        Me.labfilterused.AutoSize = True
        Me.labfilterused.Location = New System.Drawing.Point(6, 69)
        Me.labfilterused.Name = "labfilterused"
        Me.labfilterused.Size = New System.Drawing.Size(32, 13)
        Me.labfilterused.TabIndex = 21
        Me.labfilterused.Text = "filter: "
        Me.labfilterused.Visible = False
        '
        'Buttonopenvdo
        '
        Me.Buttonopenvdo.AutoSize = True
        Me.Buttonopenvdo.Location = New System.Drawing.Point(6, 16)
        Me.Buttonopenvdo.Name = "Buttonopenvdo"
        Me.Buttonopenvdo.Size = New System.Drawing.Size(50, 27)
        Me.Buttonopenvdo.TabIndex = 19
        Me.Buttonopenvdo.Text = "เปิด"
        Me.Buttonopenvdo.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(194, 43)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(332, 28)
        Me.RichTextBox1.TabIndex = 20
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.Visible = False
        '
        'labFfmLocat
        '
        Me.labFfmLocat.AutoSize = True
        Me.labFfmLocat.ForeColor = System.Drawing.Color.Red
        Me.labFfmLocat.Location = New System.Drawing.Point(64, 43)
        Me.labFfmLocat.Name = "labFfmLocat"
        Me.labFfmLocat.Size = New System.Drawing.Size(282, 13)
        Me.labFfmLocat.TabIndex = 8
        Me.labFfmLocat.Text = "ไม่พบไฟล์ ffmpeg.exe อยู่ในที่เดียวกับโปรแกรมแปลงวิดีโอ"
        Me.labFfmLocat.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(337, 502)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(292, 23)
        Me.TextBox1.TabIndex = 4
        Me.TextBox1.Visible = False
        Me.TextBox1.WordWrap = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(12, 42)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(610, 115)
        Me.TabControl1.TabIndex = 18
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.GroupBox1.Controls.Add(Me.Listselfilter)
        Me.GroupBox1.Controls.Add(Me.ListBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 238)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(564, 169)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "วิดีโอ filter"
        '
        'Lab_split_vdo
        '
        Me.Lab_split_vdo.AutoSize = True
        Me.Lab_split_vdo.Location = New System.Drawing.Point(575, 26)
        Me.Lab_split_vdo.Name = "Lab_split_vdo"
        Me.Lab_split_vdo.Size = New System.Drawing.Size(13, 13)
        Me.Lab_split_vdo.TabIndex = 56
        Me.Lab_split_vdo.Text = "0"
        Me.Lab_split_vdo.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(634, 577)
        Me.Controls.Add(Me.Lab_split_vdo)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.labovlabpadding)
        Me.Controls.Add(Me.labfileoverlab)
        Me.Controls.Add(Me.labbitrate)
        Me.Controls.Add(Me.cmbAspectVdo)
        Me.Controls.Add(Me.cmbvdobitrate)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cmbframterate)
        Me.Controls.Add(Me.labcroptime)
        Me.Controls.Add(Me.cmbvdoqual)
        Me.Controls.Add(Me.lsbVdoSize)
        Me.Controls.Add(Me.lsbVdoCodex)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.labdatqua)
        Me.Controls.Add(Me.btnpview)
        Me.Controls.Add(Me.labPlaytrack)
        Me.Controls.Add(Me.Labelthai25)
        Me.Controls.Add(Me.cmblistsubtitle)
        Me.Controls.Add(Me.cmblistsndtrck)
        Me.Controls.Add(Me.lablistsndtrck)
        Me.Controls.Add(Me.lablistsubtitle)
        Me.Controls.Add(Me.txtbxFoldersave)
        Me.Controls.Add(Me.ckbSavesame)
        Me.Controls.Add(Me.Labelprog1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lsbVdoType)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Thai Video Converter v1.9.83"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
