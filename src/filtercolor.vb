''' <summary>
''' Lets the user pick a color for a filter: Load selects the first item and places the dialog, and
''' OK adds the chosen item to Form1.Listselfilter and adds a fixed label and colon to
''' Form1.labfilterused.
''' </summary>
Public Class filtercolor
    


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        ' SelectedItem is set because Load selects index 0, provided cmbcolor has items.
        Dim strcolor As String = cmbcolor.SelectedItem.ToString
      
        Form1.Listselfilter.Items.Add(strcolor)
        Form1.labfilterused.Text = Form1.labfilterused.Text & "สี" & ":"
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub filtercolor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        cmbcolor.SelectedIndex = 0
        ' Places the dialog 60 pixels right of and 180 below Form1's top-left corner.
        Me.Location = New Point(Form1.Location.X + 60, Form1.Location.Y + 180)
      
    End Sub
End Class
