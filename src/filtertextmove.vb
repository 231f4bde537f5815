''' <summary>
''' Edits one text-overlay entry of Form1.Listselfilter, where each entry is a single string of 17
''' "|"-separated fields. Load either fills the controls with defaults (when value_keeper holds
''' "edit") or splits the record held in value_keeper back into the controls. That record carries an
''' extra field 17, which is the entry's list position. OK joins the controls in the same field
''' order, then either appends the record or puts it in place of the old one. Choosing the movement
''' in lstbxtmv rebuilds the position list, and that list decides whether the X/Y boxes show, so the
''' movement must be set before the position.
''' </summary>
Public Class filtertextmove

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        DialogResult = Windows.Forms.DialogResult.OK

        ' ptype becomes field 0, and Load maps it back to a list index by comparing it with five
        ' fixed strings.
        Dim ptype As String = lstbxtmv.SelectedItem.ToString

        ' A "|" in the typed text or font would shift every later field of the record, so it is
        ' refused like an empty text.
        If String.IsNullOrEmpty(txtbmove.Text) = False And Not (txtbmove.Text & txtbxftfont.Text).Contains("|") Then

            ' A new record is appended when value_keeper holds "edit" or add_to_new_text is
            ' ticked, so a loaded record can be saved as a copy instead of replacing the original.
            If value_keeper.Text = "edit" Or add_to_new_text.Checked = True Then
                ' Field order must match the indexes Load reads back: 8 is the text colour index,
                ' 15 the outline colour index and 16 the thickness. Every combo box needs a
                ' selection here, which Load provides.
                Form1.Listselfilter.Items.Add(ptype & "|" & txtbmove.Text & "|" & txtbxftfont.Text & "|" & txtbxfntsize.Text & "|" & txtbxtxsec.Text & "|" & txtbtxcolor.SelectedItem.ToString & "|" & txtbxtxspeed.Text & "|" & cmbtextpos.SelectedItem.ToString & "|" & txtbtxcolor.SelectedIndex & "|" & txtstop.Text & "|" & value_pos_x.Text & "|" & value_pos_y.Text & "|" & shdw_bder_box.SelectedItem.ToString & "|" & color_listbx.SelectedItem.ToString & "|" & shdw_bder_box.SelectedIndex & "|" & color_listbx.SelectedIndex & "|" & txtborder_thick.Text)

            Else
                ' value_keeper still holds the loaded record, and its field 17 is that record's
                ' position in Listselfilter.
                Dim temp_split = Split(value_keeper.Text, "|")

                ' Inserting at that position pushes the old record down by one, which is why the
                ' removal uses position + 1. For example, field 17 "3" puts the new record at 3
                ' and removes the old one, now at 4, so the list length is unchanged. The text
                ' field is turned into a number by implicit conversion.
                Form1.Listselfilter.Items.Insert(temp_split(17), ptype & "|" & txtbmove.Text & "|" & txtbxftfont.Text & "|" & txtbxfntsize.Text & "|" & txtbxtxsec.Text & "|" & txtbtxcolor.SelectedItem.ToString & "|" & txtbxtxspeed.Text & "|" & cmbtextpos.SelectedItem.ToString & "|" & txtbtxcolor.SelectedIndex & "|" & txtstop.Text & "|" & value_pos_x.Text & "|" & value_pos_y.Text & "|" & shdw_bder_box.SelectedItem.ToString & "|" & color_listbx.SelectedItem.ToString & "|" & shdw_bder_box.SelectedIndex & "|" & color_listbx.SelectedIndex & "|" & txtborder_thick.Text)

                Form1.Listselfilter.Items.RemoveAt(temp_split(17) + 1)
            End If
            Me.Close()

        End If
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel leaves Listselfilter untouched.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub filtertextmove_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form opens at a fixed offset of 60 right and 180 down from Form1's corner and is
        ' kept above other windows.
        Me.Location = New Point(Form1.Location.X + 60, Form1.Location.Y + 180)
        Me.TopMost = True

        If value_keeper.Text = "edit" Then

            ' Defaults: index 4 is static text, which also loads the eight-item position list. The
            ' first text colour is selected, style index 0 hides the outline colour list, and the
            ' outline colour starts at index 8.
            lstbxtmv.SelectedIndex = 4
            cmbtextpos.SelectedIndex = 0
            txtbtxcolor.SelectedIndex = 0
            shdw_bder_box.SelectedIndex = 0
            color_listbx.SelectedIndex = 8

        Else
            ' The add-as-new option is shown for a loaded record.
            add_to_new_text.Visible = True

            Dim temp_split = Split(value_keeper.Text, "|")

            ' The movement is set first because its change handler rebuilds cmbtextpos, so the
            ' position indexes chosen below refer to the right list. An unmatched field 0 leaves
            ' no movement selected.
            Select Case temp_split(0)
                Case "txt:ขวาไปซ้าย"
                    lstbxtmv.SelectedIndex = 0
                Case "txt:ซ้ายไปขวา"
                    lstbxtmv.SelectedIndex = 1
                Case "txt:บนลงล่าง"
                    lstbxtmv.SelectedIndex = 2
                Case "txt:ล่างขึ้นบน"
                    lstbxtmv.SelectedIndex = 3
                Case "txt:นิ่งคงที่"
                    lstbxtmv.SelectedIndex = 4
            End Select

            ' The first three names belong to the three-item list for moving text and the rest to
            ' the eight-item list for static text. Index 7 is the custom position that shows the
            ' X/Y boxes.
            Select Case temp_split(7)
                Case "ล่าง"
                    cmbtextpos.SelectedIndex = 0
                Case "บน"
                    cmbtextpos.SelectedIndex = 1
                Case "กลาง"
                    cmbtextpos.SelectedIndex = 2
                Case "บนมุมขวา"
                    cmbtextpos.SelectedIndex = 0
                Case "บนมุมซ้าย"
                    cmbtextpos.SelectedIndex = 1
                Case "บนกลาง"
                    cmbtextpos.SelectedIndex = 2
                Case "ล่างมุมขวา"
                    cmbtextpos.SelectedIndex = 3
                Case "ล่างมุมซ้าย"
                    cmbtextpos.SelectedIndex = 4
                Case "ล่างกลาง"
                    cmbtextpos.SelectedIndex = 5
                Case "กลางจอ"
                    cmbtextpos.SelectedIndex = 6
                Case "กำหนดเอง"
                    cmbtextpos.SelectedIndex = 7
            End Select

            ' Index 0 hides the outline colour list while 1 and 2 show it, the same rule
            ' shdw_bder_box's change handler applies.
            Select Case temp_split(12)
                Case "มีเงา"
                    shdw_bder_box.SelectedIndex = 0
                    colorlist_label.Visible = False
                    color_listbx.Visible = False
                Case "มีขอบ"
                    shdw_bder_box.SelectedIndex = 1
                    colorlist_label.Visible = True
                    color_listbx.Visible = True
                Case "มีกรอบ"
                    shdw_bder_box.SelectedIndex = 2
                    colorlist_label.Visible = True
                    color_listbx.Visible = True
            End Select

            ' Fields 5, 13 and 14 hold names and an index that are rebuilt from the combo boxes on
            ' save, so they are not read back. Fields 8 and 15 are converted from text to indexes
            ' implicitly.
            txtbmove.Text = temp_split(1)
            txtbxftfont.Text = temp_split(2)
            txtbxfntsize.Text = temp_split(3)
            txtbxtxsec.Text = temp_split(4)
            txtbxtxspeed.Text = temp_split(6)
            txtbtxcolor.SelectedIndex = temp_split(8)
            txtstop.Text = temp_split(9)
            value_pos_x.Text = temp_split(10)
            value_pos_y.Text = temp_split(11)
            color_listbx.SelectedIndex = temp_split(15)
            txtborder_thick.Text = temp_split(16)

        End If
    End Sub

    Private Sub txtbxftfont_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtbxftfont.DragDrop

        ' Only a file drop is used, and when several files are dropped only the first path goes
        ' into the font box.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim files() As String
            files = e.Data.GetData(DataFormats.FileDrop)
            txtbxftfont.Text = files(0)
        End If
    End Sub

    Private Sub txtbxftfont_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtbxftfont.DragEnter

        ' Setting the copy effect here is what lets the DragDrop handler run; any other kind of
        ' data is refused.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub lstbxtmv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstbxtmv.SelectedIndexChanged
        ' Index 4 is static text: it shows the stop box instead of the speed box and offers eight
        ' positions, while every other movement offers three.
        If lstbxtmv.SelectedIndex = 4 Then
            Label4.Visible = True
            txtstop.Visible = True
            label_text_speed.Visible = False
            txtbxtxspeed.Visible = False

            cmbtextpos.Items.Clear()
            cmbtextpos.Items.Add("บนมุมขวา")
            cmbtextpos.Items.Add("บนมุมซ้าย")
            cmbtextpos.Items.Add("บนกลาง")
            cmbtextpos.Items.Add("ล่างมุมขวา")
            cmbtextpos.Items.Add("ล่างมุมซ้าย")
            cmbtextpos.Items.Add("ล่างกลาง")
            cmbtextpos.Items.Add("กลางจอ")
            cmbtextpos.Items.Add("กำหนดเอง")


        Else
            Label4.Visible = False
            txtstop.Visible = False
            label_text_speed.Visible = True
            txtbxtxspeed.Visible = True

            cmbtextpos.Items.Clear()
            cmbtextpos.Items.Add("ล่าง")
            cmbtextpos.Items.Add("บน")
            cmbtextpos.Items.Add("กลาง")

        End If
        ' Resetting to the first position keeps the selection valid after the list is swapped. It
        ' also fires cmbtextpos's handler, which hides or shows the X/Y boxes.
        cmbtextpos.SelectedIndex = 0
    End Sub

    Private Sub cmbtextpos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbtextpos.SelectedIndexChanged
        ' The X/Y boxes apply only to the custom position of static text; the moving-text list has
        ' no index 7.
        If cmbtextpos.SelectedIndex = 7 And lstbxtmv.SelectedIndex = 4 Then
            label_pos_x.Visible = True
            label_pos_y.Visible = True
            value_pos_x.Visible = True
            value_pos_y.Visible = True

        Else
            label_pos_x.Visible = False
            label_pos_y.Visible = False
            value_pos_x.Visible = False
            value_pos_y.Visible = False
        End If
    End Sub

    Private Sub open_font_folder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles open_font_folder.Click
        ' Opens the Windows fonts folder in Explorer, from where a font file can be dragged onto
        ' the font box.
        Process.Start("C:\Windows\Fonts")
    End Sub

    ''' <summary>
    ''' KeyPress blocks typed non-digits, and this strips any that arrive another way, such as by
    ''' pasting: "12a4" becomes "124". Char.IsNumber also lets through non-ASCII digits, which this
    ''' regex then removes.
    ''' </summary>
    Private Sub txtbxfntsize_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxfntsize.TextChanged
        Dim objAlphaNumericRegex As New System.Text.RegularExpressions.Regex("[^0-9]")
        txtbxfntsize.Text = objAlphaNumericRegex.Replace(txtbxfntsize.Text, "")
    End Sub
    Private Sub txtbxfntsize_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbxfntsize.KeyPress
        If Char.IsNumber(e.KeyChar) = False AndAlso Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The same digit-only pair guards the seconds box, saved as field 4.
    ''' </summary>
    Private Sub txtbxtxsec_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxtxsec.TextChanged
        Dim objAlphaNumericRegex As New System.Text.RegularExpressions.Regex("[^0-9]")
        txtbxtxsec.Text = objAlphaNumericRegex.Replace(txtbxtxsec.Text, "")
    End Sub
    Private Sub txtbxtxsec_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbxtxsec.KeyPress
        If Char.IsNumber(e.KeyChar) = False AndAlso Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The same digit-only pair guards the speed box, saved as field 6.
    ''' </summary>
    Private Sub txtbxtxspeed_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxtxspeed.TextChanged
        Dim objAlphaNumericRegex As New System.Text.RegularExpressions.Regex("[^0-9]")
        txtbxtxspeed.Text = objAlphaNumericRegex.Replace(txtbxtxspeed.Text, "")
    End Sub
    Private Sub txtbxtxspeed_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbxtxspeed.KeyPress
        If Char.IsNumber(e.KeyChar) = False AndAlso Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The X coordinate (field 10) is kept to ASCII digits the same way.
    ''' </summary>
    Private Sub value_pos_x_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles value_pos_x.TextChanged
        Dim objAlphaNumericRegex As New System.Text.RegularExpressions.Regex("[^0-9]")
        value_pos_x.Text = objAlphaNumericRegex.Replace(value_pos_x.Text, "")
    End Sub
    Private Sub value_pos_x_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles value_pos_x.KeyPress
        If Char.IsNumber(e.KeyChar) = False AndAlso Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The Y coordinate (field 11) is kept to ASCII digits the same way.
    ''' </summary>
    Private Sub value_pos_y_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles value_pos_y.TextChanged
        Dim objAlphaNumericRegex As New System.Text.RegularExpressions.Regex("[^0-9]")
        value_pos_y.Text = objAlphaNumericRegex.Replace(value_pos_y.Text, "")
    End Sub
    Private Sub value_pos_y_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles value_pos_y.KeyPress
        If Char.IsNumber(e.KeyChar) = False AndAlso Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The outline thickness (field 16) is kept to ASCII digits the same way.
    ''' </summary>
    Private Sub txtborder_thick_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtborder_thick.TextChanged
        Dim objAlphaNumericRegex As New System.Text.RegularExpressions.Regex("[^0-9]")
        txtborder_thick.Text = objAlphaNumericRegex.Replace(txtborder_thick.Text, "")
    End Sub
    Private Sub txtborder_thick_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtborder_thick.KeyPress
        If Char.IsNumber(e.KeyChar) = False AndAlso Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub

    Private Sub shdw_bder_box_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shdw_bder_box.SelectedIndexChanged
        ' Style index 0 needs no colour, while 1 and 2 need the outline colour list.
        If shdw_bder_box.SelectedIndex > 0 Then
            colorlist_label.Visible = True
            color_listbx.Visible = True
        Else
            colorlist_label.Visible = False
            color_listbx.Visible = False
        End If
    End Sub
End Class
