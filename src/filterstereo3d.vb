''' <summary>
''' Adds or replaces a stereo3d entry in Form1's selected-filter list, stored as "stereo3d:"
''' followed by input name, output name, input index and output index, joined by pipes. Label3 sets
''' the mode: "new" appends; any other text is a pipe-separated record whose fields 2 and 3 restore
''' the selections on Load and whose field 4 gives the entry's list position.
''' </summary>
Public Class filterstereo3d
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        
        Dim in3d As String
        Dim out3d As String
        Dim a() As String


        in3d = lst3din.SelectedItem.ToString
        out3d = lst3dout.SelectedItem.ToString
        ' When both choices are none, no entry is written and Close is not called.
        If in3d = "none" And out3d = "none" Then
        Else

            If Label3.Text = "new" Then
                Form1.Listselfilter.Items.Add("stereo3d:" & in3d & "|" & out3d & "|" & lst3din.SelectedIndex & "|" & lst3dout.SelectedIndex)
                Form1.labfilterused.Text = Form1.labfilterused.Text + "stereo3d:"
            Else
                a = Split(Label3.Text, "|")


                'ลบของเก่าออก
                Form1.Listselfilter.Items.Insert(a(4), "stereo3d:" & in3d & "|" & out3d & "|" & lst3din.SelectedIndex & "|" & lst3dout.SelectedIndex)
                ' Inserting at a(4) shifts the old entry to a(4)+1, so this removal replaces it in
                ' place.
                Form1.Listselfilter.Items.RemoveAt(a(4) + 1)


            End If
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub filterstereo3d_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim a() As String
        Me.TopMost = True
        Me.Location = New Point(Form1.Location.X + 60, Form1.Location.Y + 180)
        If Label3.Text = "new" Then
            lst3din.SelectedIndex = 0
            lst3dout.SelectedIndex = 0
        Else

            a = Split(Label3.Text, "|")
            lst3din.SelectedIndex = a(2)
            lst3dout.SelectedIndex = a(3)
        End If
    End Sub
End Class
