''' <summary>
''' Collects a trim range in whole seconds and hands it to Form1. Both boxes accept digits only:
''' KeyPress blocks other typed keys, and TextChanged strips anything else that gets in. OK checks
''' the range against Form1.totalseconds, writes it into Form1.labcroptime as -ss/-to options, then
''' runs Form1's Button1 handler.
''' </summary>
Public Class Dialog2
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The end must come after the start and stay within the loaded clip, which is 0 seconds
        ' long when nothing is loaded.
        If Val(txtbxend.Text) <= Val(txtbxsrt.Text) Or Val(txtbxend.Text) > Form1.totalseconds() Then
            MsgBox("เวลาที่ใส่ไม่ถูกต้อง หรือยาวเกินเวลาของไฟล์ต้นฉบับ")
            Exit Sub
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        ' Checkpara takes labcroptime only while it holds "-ss".
        Form1.labcroptime.Text = " -ss " & Val(txtbxsrt.Text) & " -to " & Val(txtbxend.Text) & " "
        ' Runs only after labcroptime is set, so that handler sees the new range.
        Form1.Button1_Click(Form1.Button1, Nothing)
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub txtbxsrt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxsrt.TextChanged
        Dim r As New Regex("[^\d]")
        ' KeyPress cannot stop pasted text, so non-digits are removed here.
        txtbxsrt.Text = r.Replace(txtbxsrt.Text, "")
    End Sub
    Private Sub txtbxsrt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbxsrt.KeyPress
        ' Control characters such as Backspace still pass.
        If Not Char.IsNumber(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtbxend_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxend.TextChanged
        Dim r As New Regex("[^\d]")
        ' Val reads an emptied box as 0, so an empty end box fails the check in OK.
        txtbxend.Text = r.Replace(txtbxend.Text, "")
    End Sub
    Private Sub txtbxend_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbxend.KeyPress
        If Not Char.IsNumber(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
End Class
