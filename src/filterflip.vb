''' <summary>
''' A dialog that adds the flip option chosen in cmbfilflip to Form1's filter list and appends a
''' fixed marker to Form1.labfilterused; Cancel closes it with nothing added.
''' </summary>
Public Class filterflip

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        
        ' Load has set SelectedIndex to 0, so SelectedItem is filled here unless the combo box has
        ' no items.
        Dim itemfilter As String = cmbfilflip.SelectedItem.ToString



        Form1.Listselfilter.Items.Add(itemfilter)
        Form1.labfilterused.Text = Form1.labfilterused.Text & "พลิก:"

        Me.Close()


    End Sub

   
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

        Me.Close()

    End Sub

    Private Sub filterflip_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        cmbfilflip.SelectedIndex = 0
        Me.Location = New Point(Form1.Location.X + 60, Form1.Location.Y + 180)
    End Sub
End Class
