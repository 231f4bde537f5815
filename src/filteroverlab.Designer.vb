<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class filteroverlab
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
        Me.btnovlabfile = New System.Windows.Forms.Button()
        Me.txbovlabfile = New System.Windows.Forms.TextBox()
        Me.txblabpadding = New System.Windows.Forms.TextBox()
        Me.lablabpad = New System.Windows.Forms.Label()
        Me.cmboverlabvdopos = New System.Windows.Forms.ComboBox()
        Me.labelovvdopos = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(212, 86)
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
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'btnovlabfile
        '
        Me.btnovlabfile.AutoSize = True
        Me.btnovlabfile.Location = New System.Drawing.Point(8, 11)
        Me.btnovlabfile.Name = "btnovlabfile"
        Me.btnovlabfile.Size = New System.Drawing.Size(36, 27)
        Me.btnovlabfile.TabIndex = 21
        Me.btnovlabfile.Text = "เปิด"
        Me.btnovlabfile.UseVisualStyleBackColor = True
        '
        'txbovlabfile
        '
        Me.txbovlabfile.AllowDrop = True
        Me.txbovlabfile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txbovlabfile.Location = New System.Drawing.Point(50, 12)
        Me.txbovlabfile.Multiline = True
        Me.txbovlabfile.Name = "txbovlabfile"
        Me.txbovlabfile.ReadOnly = True
        Me.txbovlabfile.Size = New System.Drawing.Size(305, 24)
        Me.txbovlabfile.TabIndex = 20
        Me.txbovlabfile.Text = "* เปิดหรือลากไฟล์วิดีโอที่จะนำมาซ้อนที่นี่"
        '
        'txblabpadding
        '
        Me.txblabpadding.Location = New System.Drawing.Point(313, 53)
        Me.txblabpadding.MaxLength = 4
        Me.txblabpadding.Name = "txblabpadding"
        Me.txblabpadding.Size = New System.Drawing.Size(33, 20)
        Me.txblabpadding.TabIndex = 30
        Me.txblabpadding.Text = "10"
        Me.txblabpadding.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txblabpadding.WordWrap = False
        '
        'lablabpad
        '
        Me.lablabpad.AutoSize = True
        Me.lablabpad.Location = New System.Drawing.Point(247, 55)
        Me.lablabpad.Name = "lablabpad"
        Me.lablabpad.Size = New System.Drawing.Size(66, 13)
        Me.lablabpad.TabIndex = 29
        Me.lablabpad.Text = "ระยะห่างขอบ"
        Me.lablabpad.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmboverlabvdopos
        '
        Me.cmboverlabvdopos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmboverlabvdopos.FormattingEnabled = True
        Me.cmboverlabvdopos.Items.AddRange(New Object() {"ซ้อน:บนขวา", "ซ้อน:บนซ้าย", "ซ้อน:ล่างขวา", "ซ้อน:ล่างซ้าย", "ซ้อน:กลางจอ"})
        Me.cmboverlabvdopos.Location = New System.Drawing.Point(81, 52)
        Me.cmboverlabvdopos.Name = "cmboverlabvdopos"
        Me.cmboverlabvdopos.Size = New System.Drawing.Size(133, 21)
        Me.cmboverlabvdopos.TabIndex = 28
        '
        'labelovvdopos
        '
        Me.labelovvdopos.AutoSize = True
        Me.labelovvdopos.Location = New System.Drawing.Point(9, 55)
        Me.labelovvdopos.Name = "labelovvdopos"
        Me.labelovvdopos.Size = New System.Drawing.Size(71, 13)
        Me.labelovvdopos.TabIndex = 27
        Me.labelovvdopos.Text = "ตำแหน่งวิดีโอ"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 105)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(155, 13)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "* filter นี้ใช้ร่วมกับ filter อื่นไม่ได้"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'filteroverlab
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(370, 127)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txblabpadding)
        Me.Controls.Add(Me.lablabpad)
        Me.Controls.Add(Me.cmboverlabvdopos)
        Me.Controls.Add(Me.labelovvdopos)
        Me.Controls.Add(Me.btnovlabfile)
        Me.Controls.Add(Me.txbovlabfile)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "filteroverlab"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ซ้อนวิดีโอ"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents btnovlabfile As System.Windows.Forms.Button
    Friend WithEvents txblabpadding As System.Windows.Forms.TextBox
    Friend WithEvents lablabpad As System.Windows.Forms.Label
    Friend WithEvents cmboverlabvdopos As System.Windows.Forms.ComboBox
    Friend WithEvents labelovvdopos As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txbovlabfile As System.Windows.Forms.TextBox
End Class
