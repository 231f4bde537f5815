''' <summary>
''' Dialog that collects GIF export settings and hands them to Form1. Its text boxes accept only
''' digits. On OK, it stops every running process named ffplay. It then packs the choices into
''' Form1.gifdialog_value as one pipe-delimited string and sets Form1.vdotype to "GIF". Both are set
''' before Form1.Button1_Click is invoked, so they are in place when that handler runs.
''' </summary>
Public Class gif_dialog


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Dim kill() As Process = System.Diagnostics.Process.GetProcessesByName("ffplay")
        For Each K In kill
            K.Kill()
        Next

        ' Seven fields in fixed order: quality as an index, length and width as selected items,
        ' then hh, mm, sc and the limit text. An empty box still leaves its empty field, such as
        ' "||", so positions never shift.
        Form1.gifdialog_value = cmbGifqu.SelectedIndex & "|" & cmbGiflen.SelectedItem & "|" & _
            cmbGifwid.SelectedItem & "|" & txbgifhh.Text & "|" & txbgifmm.Text & "|" & txbgifsc.Text & "|" & txtfslimit.Text

        Form1.vdotype = "GIF"
        ' Called directly with Nothing as EventArgs, after the state above is set.
        Form1.Button1_Click(Form1.Button1, Nothing)
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Me.Close()

    End Sub

    Private Sub gif_dialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Each list must hold at least 1, 3 and 5 items, or these assignments throw.
        cmbGifqu.SelectedIndex = 0
        cmbGiflen.SelectedIndex = 2
        cmbGifwid.SelectedIndex = 4

    End Sub

    Private Sub txbgifhh_TextChanged(sender As System.Object, e As System.EventArgs) Handles txbgifhh.TextChanged
        Dim reg As System.Text.RegularExpressions.Regex

        ' Strips pasted or programmatic non-digits that KeyPress never sees. Writing Text back
        ' re-raises TextChanged, which then finds nothing to remove.
        reg = _
            New System.Text.RegularExpressions.Regex("[^0-9]")

        ' Replace any illegal characters.
        txbgifhh.Text = reg.Replace(txbgifhh.Text, "")
    End Sub

    Private Sub txbgifhh_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txbgifhh.KeyPress
        ' Control characters pass so Backspace works. Char.IsNumber also admits non-ASCII numerics
        ' such as '½', which the TextChanged regex then removes.
        If Not Char.IsNumber(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
                e.Handled = True
            End If

    End Sub


    Private Sub txbgifmm_TextChanged(sender As System.Object, e As System.EventArgs) Handles txbgifmm.TextChanged
        Dim reg As System.Text.RegularExpressions.Regex

        reg = _
            New System.Text.RegularExpressions.Regex("[^0-9]")

        ' Replace any illegal characters.
        txbgifmm.Text = reg.Replace(txbgifmm.Text, "")
    End Sub

    Private Sub txbgifmm_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txbgifmm.KeyPress
        If Not Char.IsNumber(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
                e.Handled = True
            End If
    End Sub

    Private Sub txbgifsc_TextChanged(sender As System.Object, e As System.EventArgs) Handles txbgifsc.TextChanged
        Dim reg As System.Text.RegularExpressions.Regex

        reg = _
            New System.Text.RegularExpressions.Regex("[^0-9]")

        ' Replace any illegal characters.
        txbgifsc.Text = reg.Replace(txbgifsc.Text, "")
    End Sub

    Private Sub txbgifsc_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txbgifsc.KeyPress
        If Not Char.IsNumber(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit-only filtering as the hh box, for the limit field.
    ''' </summary>
    Private Sub txtfslimit_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtfslimit.TextChanged
        Dim reg As System.Text.RegularExpressions.Regex

        reg = _
            New System.Text.RegularExpressions.Regex("[^0-9]")

        ' Replace any illegal characters.
        txtfslimit.Text = reg.Replace(txtfslimit.Text, "")
    End Sub

    Private Sub txtfslimit_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtfslimit.KeyPress
        If Not Char.IsNumber(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
End Class
