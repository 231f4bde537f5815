''' <summary>
''' Collects a fade filter made of two whole numbers and a color, and writes it to
''' Form1.Listselfilter as "fade:first:second:color". A caption without "-" means a new entry is
''' appended. A caption like "filterfade-N" means the entry at index N is replaced. Both text boxes
''' accept digits only, checked on each key and again after any text change.
''' </summary>
Public Class filterfade
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Dim strreplace As String = ""
        ' No "-" in the caption means the dialog is adding a new entry rather than editing one.
        If Not Me.Text.Contains("-") Then
            ' Val of empty text is 0, so nothing is added when both boxes are empty or zero.
            If Val(Me.TextBox1.Text) > 0 Or Val(Me.TextBox2.Text) > 0 Then
                Form1.Listselfilter.Items.Add("fade" & ":" & Me.TextBox1.Text & ":" & Me.TextBox2.Text & ":" & cmbfadecolor.SelectedItem.ToString)
                Form1.labfilterused.Text = Form1.labfilterused.Text & "fade" & ":"
                Me.Close()
            End If

        Else
            ' For example, the caption "filterfade-2" gives "2", which is index 2.
            strreplace = Me.Text.Replace("filterfade-", "")
            ' Inserting at N pushes the old entry to N+1, and the next line removes it there. The
            ' edit path does not check for zero values.
            Form1.Listselfilter.Items.Insert(CInt(Val(strreplace)), "fade" & ":" & Me.TextBox1.Text & ":" & Me.TextBox2.Text & ":" & cmbfadecolor.SelectedItem.ToString)
            Form1.Listselfilter.Items.RemoveAt(CInt(Val(strreplace) + 1))
            Me.Close()
        End If

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub filterfade_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        cmbfadecolor.SelectedIndex = 0

        Me.Location = New Point(Form1.Location.X + 60, Form1.Location.Y + 180)
        Me.TopMost = True

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Dim RexAlpha As New System.Text.RegularExpressions.Regex("[^0-9]") 'Regular Expression

        ' Removes non-digits that KeyPress never sees, such as pasted text. Setting Text raises
        ' TextChanged again, but the second pass changes nothing.
        Me.TextBox1.Text = RexAlpha.Replace(TextBox1.Text, "")
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Control keys such as Backspace still work. Non-ASCII numerals pass this check, but the
        ' regex removes them.
        If Not Char.IsNumber(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        Dim RexAlpha As New System.Text.RegularExpressions.Regex("[^0-9]") 'Regular Expression

        Me.TextBox2.Text = RexAlpha.Replace(TextBox2.Text, "")
    End Sub

    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        If Not Char.IsNumber(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
End Class
