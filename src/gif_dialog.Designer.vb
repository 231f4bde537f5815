<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class gif_dialog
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
        Me.txtfslimit = New System.Windows.Forms.TextBox()
        Me.labfslimit = New System.Windows.Forms.Label()
        Me.txbgifsc = New System.Windows.Forms.TextBox()
        Me.txbgifmm = New System.Windows.Forms.TextBox()
        Me.txbgifhh = New System.Windows.Forms.TextBox()
        Me.labGifstart = New System.Windows.Forms.Label()
        Me.labGifwid = New System.Windows.Forms.Label()
        Me.cmbGifwid = New System.Windows.Forms.ComboBox()
        Me.labGiflen = New System.Windows.Forms.Label()
        Me.cmbGiflen = New System.Windows.Forms.ComboBox()
        Me.labGifqu = New System.Windows.Forms.Label()
        Me.cmbGifqu = New System.Windows.Forms.ComboBox()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(203, 274)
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
        'txtfslimit
        '
        Me.txtfslimit.Location = New System.Drawing.Point(19, 193)
        Me.txtfslimit.MaxLength = 6
        Me.txtfslimit.Name = "txtfslimit"
        Me.txtfslimit.Size = New System.Drawing.Size(77, 20)
        Me.txtfslimit.TabIndex = 67
        Me.txtfslimit.Text = "-"
        Me.txtfslimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtfslimit.WordWrap = False
        '
        'labfslimit
        '
        Me.labfslimit.AutoSize = True
        Me.labfslimit.Location = New System.Drawing.Point(14, 175)
        Me.labfslimit.Name = "labfslimit"
        Me.labfslimit.Size = New System.Drawing.Size(120, 13)
        Me.labfslimit.TabIndex = 66
        Me.labfslimit.Text = "ขนาดไฟล์ kb (ถ้าจำเป็น)"
        '
        'txbgifsc
        '
        Me.txbgifsc.Location = New System.Drawing.Point(93, 56)
        Me.txbgifsc.MaxLength = 2
        Me.txbgifsc.Name = "txbgifsc"
        Me.txbgifsc.Size = New System.Drawing.Size(30, 20)
        Me.txbgifsc.TabIndex = 65
        Me.txbgifsc.Text = "01"
        Me.txbgifsc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txbgifsc.WordWrap = False
        '
        'txbgifmm
        '
        Me.txbgifmm.Location = New System.Drawing.Point(59, 56)
        Me.txbgifmm.MaxLength = 2
        Me.txbgifmm.Name = "txbgifmm"
        Me.txbgifmm.Size = New System.Drawing.Size(30, 20)
        Me.txbgifmm.TabIndex = 64
        Me.txbgifmm.Text = "00"
        Me.txbgifmm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txbgifmm.WordWrap = False
        '
        'txbgifhh
        '
        Me.txbgifhh.Location = New System.Drawing.Point(25, 56)
        Me.txbgifhh.MaxLength = 2
        Me.txbgifhh.Name = "txbgifhh"
        Me.txbgifhh.Size = New System.Drawing.Size(30, 20)
        Me.txbgifhh.TabIndex = 63
        Me.txbgifhh.Text = "00"
        Me.txbgifhh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txbgifhh.WordWrap = False
        '
        'labGifstart
        '
        Me.labGifstart.AutoSize = True
        Me.labGifstart.Location = New System.Drawing.Point(28, 18)
        Me.labGifstart.Name = "labGifstart"
        Me.labGifstart.Size = New System.Drawing.Size(95, 13)
        Me.labGifstart.TabIndex = 62
        Me.labGifstart.Text = "เริ่มที่เวลาของวีดีโอ"
        '
        'labGifwid
        '
        Me.labGifwid.AutoSize = True
        Me.labGifwid.Location = New System.Drawing.Point(111, 106)
        Me.labGifwid.Name = "labGifwid"
        Me.labGifwid.Size = New System.Drawing.Size(75, 13)
        Me.labGifwid.TabIndex = 61
        Me.labGifwid.Text = "ความกว้างภาพ"
        '
        'cmbGifwid
        '
        Me.cmbGifwid.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGifwid.FormattingEnabled = True
        Me.cmbGifwid.Items.AddRange(New Object() {"300", "384", "480", "512", "640", "กำหนดเอง"})
        Me.cmbGifwid.Location = New System.Drawing.Point(111, 121)
        Me.cmbGifwid.Name = "cmbGifwid"
        Me.cmbGifwid.Size = New System.Drawing.Size(80, 21)
        Me.cmbGifwid.TabIndex = 60
        '
        'labGiflen
        '
        Me.labGiflen.AutoSize = True
        Me.labGiflen.Location = New System.Drawing.Point(203, 106)
        Me.labGiflen.Name = "labGiflen"
        Me.labGiflen.Size = New System.Drawing.Size(76, 13)
        Me.labGiflen.TabIndex = 59
        Me.labGiflen.Text = "ความยาววินาที"
        '
        'cmbGiflen
        '
        Me.cmbGiflen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGiflen.FormattingEnabled = True
        Me.cmbGiflen.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.cmbGiflen.Location = New System.Drawing.Point(202, 120)
        Me.cmbGiflen.Name = "cmbGiflen"
        Me.cmbGiflen.Size = New System.Drawing.Size(80, 21)
        Me.cmbGiflen.TabIndex = 58
        '
        'labGifqu
        '
        Me.labGifqu.AutoSize = True
        Me.labGifqu.Location = New System.Drawing.Point(20, 107)
        Me.labGifqu.Name = "labGifqu"
        Me.labGifqu.Size = New System.Drawing.Size(80, 13)
        Me.labGifqu.TabIndex = 57
        Me.labGifqu.Text = "คุณภาพของภาพ"
        '
        'cmbGifqu
        '
        Me.cmbGifqu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGifqu.FormattingEnabled = True
        Me.cmbGifqu.Items.AddRange(New Object() {"ละเอียด", "พอใช้"})
        Me.cmbGifqu.Location = New System.Drawing.Point(17, 121)
        Me.cmbGifqu.Name = "cmbGifqu"
        Me.cmbGifqu.Size = New System.Drawing.Size(80, 21)
        Me.cmbGifqu.TabIndex = 56
        '
        'gif_dialog
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(361, 315)
        Me.Controls.Add(Me.txtfslimit)
        Me.Controls.Add(Me.labfslimit)
        Me.Controls.Add(Me.txbgifsc)
        Me.Controls.Add(Me.txbgifmm)
        Me.Controls.Add(Me.txbgifhh)
        Me.Controls.Add(Me.labGifstart)
        Me.Controls.Add(Me.labGifwid)
        Me.Controls.Add(Me.cmbGifwid)
        Me.Controls.Add(Me.labGiflen)
        Me.Controls.Add(Me.cmbGiflen)
        Me.Controls.Add(Me.labGifqu)
        Me.Controls.Add(Me.cmbGifqu)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "gif_dialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "แปลงวีดีโอเป็นภาพเคลื่อนไหว (.gif)"
        Me.TopMost = True
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents txtfslimit As System.Windows.Forms.TextBox
    Friend WithEvents labfslimit As System.Windows.Forms.Label
    Friend WithEvents txbgifsc As System.Windows.Forms.TextBox
    Friend WithEvents txbgifmm As System.Windows.Forms.TextBox
    Friend WithEvents txbgifhh As System.Windows.Forms.TextBox
    Friend WithEvents labGifstart As System.Windows.Forms.Label
    Friend WithEvents labGifwid As System.Windows.Forms.Label
    Friend WithEvents cmbGifwid As System.Windows.Forms.ComboBox
    Friend WithEvents labGiflen As System.Windows.Forms.Label
    Friend WithEvents cmbGiflen As System.Windows.Forms.ComboBox
    Friend WithEvents labGifqu As System.Windows.Forms.Label
    Friend WithEvents cmbGifqu As System.Windows.Forms.ComboBox

End Class
