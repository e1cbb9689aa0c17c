''' <summary>
''' The user licence window. SEZ_LIC.SHOW_LICENCE fills it; only the user's own Confirm writes mvbt.lic.
''' </summary>
Public Class Licence_Form
    Private Chiusura As Boolean = False

    ''' <summary>
    ''' The GO button starts disabled (SHOW_LICENCE) and follows the accept box.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        GO_Button.Enabled = CheckBox1.Checked
    End Sub

    Private Sub GO_Button_Click(sender As Object, e As EventArgs) Handles GO_Button.Click
        SEZ_LIC.ACCEPT_LICENCE()
    End Sub

    Private Sub Ex_Button_Click(sender As Object, e As EventArgs) Handles Ex_Button.Click
        SEZ_LIC.EXIT_LICENCE(OPZ_Linguaggio)
    End Sub

    ''' <summary>
    ''' With the licence accepted, closing gives the main window back; without it, closing refuses it.
    ''' HIDE_LICENCE closes the window again, so the flag keeps this from running twice.
    ''' </summary>
    Private Sub Licence_Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Chiusura Then Return
        Chiusura = True
        If IO.File.Exists(Lic_Path) Then SEZ_LIC.HIDE_LICENCE() Else SEZ_LIC.EXIT_LICENCE(OPZ_Linguaggio)
    End Sub
End Class
