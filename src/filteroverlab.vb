' A dialog that collects an overlay video path, a position from cmboverlabvdopos and a numeric
' padding value for Form1. The path can come from a drag-drop or from an open-file dialog, and
' either way it is copied to Form1.labfileoverlab right away. On OK, Form1's filter list is
' replaced by one pipe-joined entry. The padding box is kept to digits by KeyPress and TextChanged
' working together.
Imports System.Text.RegularExpressions
Imports System.IO
Public Class filteroverlab

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub filteroverlab_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(Form1.Location.X + 60, Form1.Location.Y + 180)
        ' Selecting index 0 here keeps SelectedItem non-null when OK reads it.
        cmboverlabvdopos.SelectedIndex = 0
    End Sub

    Private Sub txbovlabfile_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txbovlabfile.DragDrop
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim foldersList() As String

            foldersList = e.Data.GetData(DataFormats.FileDrop)

            ' Only the first dropped path is used. It reaches Form1 at once, even if the dialog is
            ' later cancelled.
            txbovlabfile.Text = foldersList(0)
            Form1.labfileoverlab.Text = foldersList(0)

        End If
    End Sub

    Private Sub txbovlabfile_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles txbovlabfile.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' Without the Copy effect the drop is refused, and DragDrop never fires.
            e.Effect = DragDropEffects.Copy

        Else
            e.Effect = DragDropEffects.None

        End If
    End Sub

    Private Sub btnovlabfile_Click(sender As System.Object, e As System.EventArgs) Handles btnovlabfile.Click
        'Perform the openfile command and assign a stream to it  
        Dim ovlabsitem As Stream = Nothing
        Dim openovlabfile As New OpenFileDialog()
        openovlabfile.Filter = "ไฟล์วิดีโอ(*.avi;*.mp4;*.mkv;*.mov)|*.avi;*.mp4;*.mkv;*.mov|All files (*.*)|*.*"
        If openovlabfile.ShowDialog() = DialogResult.OK Then
            txbovlabfile.Clear()
            Try
                ' The stream is opened only to check that the file can be read. Its contents are
                ' never used, and Finally closes it.
                ovlabsitem = openovlabfile.OpenFile
                If (ovlabsitem IsNot Nothing) Then
                    ' get the file path of the chosen file
                    txbovlabfile.Text = openovlabfile.FileName
                    Form1.labfileoverlab.Text = openovlabfile.FileName
                End If
            Catch Ex As Exception

                MessageBox.Show("Cannot read file from disk. Original error: " & Ex.Message)

            Finally
                If (ovlabsitem IsNot Nothing) Then
                    ovlabsitem.Close()
                End If
            End Try
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Dim itemfilter As String = cmboverlabvdopos.SelectedItem.ToString
        ' At index 4, padding is not copied to Form1 and the padding box is hidden instead.
        If cmboverlabvdopos.SelectedIndex <> 4 Then
            Form1.labovlabpadding.Text = txblabpadding.Text
        Else
            txblabpadding.Visible = False
        End If

        ' A path containing "*" records nothing and skips Close.
        If Not txbovlabfile.Text.Contains("*") Then
            ' Clearing first means this entry replaces every listed filter, unlike the flip
            ' dialog, which appends.
            Form1.Listselfilter.Items.Clear()
            Form1.labfilterused.Text = "filter: "
            ' For example, item "X", path C:\a.mp4, index 2 and padding 10 give "X|C:\a.mp4|2|10".
            Form1.Listselfilter.Items.Add(itemfilter & "|" & txbovlabfile.Text & "|" & cmboverlabvdopos.SelectedIndex & "|" & txblabpadding.Text)
            Form1.labfilterused.Text = Form1.labfilterused.Text & "ซ้อน:"

            Me.Close()
        End If

    End Sub

    Private Sub txblabpadding_TextChanged(sender As System.Object, e As System.EventArgs) Handles txblabpadding.TextChanged
        Dim regex As New Regex("[^0-9]")
        ' Removes non-digits that arrive by paste, so "1a2" becomes "12". Setting Text raises
        ' TextChanged again, but the second pass changes nothing, so it stops.
        txblabpadding.Text = regex.Replace(txblabpadding.Text, "")
    End Sub

    Private Sub txblabpadding_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txblabpadding.KeyPress
        ' Backspace and other control keys still pass. Char.IsNumber also lets through non-ASCII
        ' digits, which the TextChanged regex then removes.
        If Char.IsNumber(e.KeyChar) = False AndAlso Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub

End Class
