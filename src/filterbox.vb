' A dialog gathers a box filter's position, size, border thickness, two list choices, a checkbox
' and start and end values. On OK it joins them into one colon-separated "box:" entry in Form1's
' Listselfilter list. A caption of the form "filterbox-N" means entry N is replaced in place; any
' other caption appends a new entry. Each numeric text box has two guards: KeyPress blocks typed
' non-digits, and TextChanged strips non-digits that arrive another way, such as by paste. Load
' preselects the first item of both lists so OK has a selection to read.
Imports System.Text.RegularExpressions
Public Class filterbox
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Dim record As String
        ' Strips the caption prefix to get the target index, e.g. "filterbox-3" gives "3".
        Dim editindex As String = Me.Text.Replace("filterbox-", "")
        ' Fields are in a fixed order: x, y, width, height, border, color, ComboBox1 choice,
        ' checkbox ("True"/"False" via CStr), start, end. An empty text box still gives an empty
        ' field between colons.
        record = TxtBox_pos_x.Text + ":" + TxtBox_pos_y.Text + ":" + TxtBox_width.Text + ":" + TxtBox_hight.Text + ":" + TextBox_tick_border.Text + ":" + txtbbxcolor.SelectedItem.ToString + ":" + ComboBox1.SelectedItem.ToString + ":" + CStr(CheckBox1.Checked) + ":" + txtbxsrt.Text + ":" + txtbxend.Text
        ' Any hyphen in the caption selects the replace path.
        If Me.Text.Contains("-") Then
            ' Inserting at N pushes the old entry to N+1; removing N+1 then leaves the new entry
            ' in the old one's place. For example, with "3", Val gives 3, the insert is at 3 and
            ' the removal at 4.
            Form1.Listselfilter.Items.Insert(Val(editindex), "box:" + record)
            Form1.Listselfilter.Items.RemoveAt(Val(editindex) + 1)
            Me.Close()
        Else

            ' New entries go to the end of the list.
            Form1.Listselfilter.Items.Add("box:" + record)
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub filterbox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Places the dialog 60 pixels right of and 180 pixels below Form1's top-left corner, and
        ' keeps it on top.
        Me.Location = New Point((Form1.Location.X + 60), (Form1.Location.Y + 180))
        Me.TopMost = True
        txtbbxcolor.SelectedIndex = 0
        ComboBox1.SelectedIndex = 0
    End Sub

    Private Sub TextBox_tick_border_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_tick_border.TextChanged
        ' The pattern matches any character that is not a digit, so pasting "12px" leaves "12".
        Dim r As New Regex("[^\d]")
        TextBox_tick_border.Text = r.Replace(TextBox_tick_border.Text, "")
    End Sub
    Private Sub TextBox_tick_border_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_tick_border.KeyPress
        ' Control characters such as Backspace pass through so editing still works.
        If Not Char.IsNumber(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    Private Sub TxtBox_width_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtBox_width.TextChanged
        Dim r As New Regex("[^\d]")
        ' The same digit-only cleanup as the border box.
        TxtBox_width.Text = r.Replace(TxtBox_width.Text, "")
    End Sub
    Private Sub TxtBox_width_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtBox_width.KeyPress
        If Not Char.IsNumber(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub TxtBox_hight_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtBox_hight.TextChanged
        Dim r As New Regex("[^\d]")
        ' Height accepts digits only.
        TxtBox_hight.Text = r.Replace(TxtBox_hight.Text, "")
    End Sub
    Private Sub TxtBox_hight_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtBox_hight.KeyPress
        If Not Char.IsNumber(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub TxtBox_pos_x_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtBox_pos_x.TextChanged
        Dim r As New Regex("[^\d]")
        ' X position accepts digits only.
        TxtBox_pos_x.Text = r.Replace(TxtBox_pos_x.Text, "")
    End Sub
    Private Sub TxtBox_pos_x_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtBox_pos_x.KeyPress
        If Not Char.IsNumber(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub TxtBox_pos_y_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtBox_pos_y.TextChanged
        Dim r As New Regex("[^\d]")
        ' Y position accepts digits only.
        TxtBox_pos_y.Text = r.Replace(TxtBox_pos_y.Text, "")
    End Sub
    Private Sub TxtBox_pos_y_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtBox_pos_y.KeyPress
        If Not Char.IsNumber(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtbxsrt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxsrt.TextChanged
        Dim r As New Regex("[^\d]")
        ' Start value accepts digits only.
        txtbxsrt.Text = r.Replace(txtbxsrt.Text, "")
    End Sub
    Private Sub txtbxsrt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbxsrt.KeyPress
        If Not Char.IsNumber(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtbxend_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxend.TextChanged
        Dim r As New Regex("[^\d]")
        ' End value accepts digits only.
        txtbxend.Text = r.Replace(txtbxend.Text, "")
    End Sub
    Private Sub txtbxend_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbxend.KeyPress
        If Not Char.IsNumber(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
End Class
