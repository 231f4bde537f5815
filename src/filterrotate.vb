''' <summary>
''' Lets the user pick a rotation option; on OK it appends that option to Form1's selected-filter
''' list and a fixed label to Form1's used-filter text, while Cancel changes nothing.
''' </summary>
Public Class filterrotate
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Dim fil As String
        fil = cmbfilrotate.SelectedItem.ToString

        Form1.Listselfilter.Items.Add(fil)
        Form1.labfilterused.Text = Form1.labfilterused.Text + "หมุน:"
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub filterrotate_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Preselecting index 0 gives SelectedItem a value when OK reads it, provided the list has
        ' items.
        cmbfilrotate.SelectedIndex = 0
        Me.Location = New Point(Form1.Location.X + 60, Form1.Location.Y + 180)

    End Sub
End Class
