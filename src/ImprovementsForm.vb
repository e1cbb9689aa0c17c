''' <summary>
''' How to get the expansions: TRADUCI_SEZ_POTENZIAMENTI writes the instructions into Label19. The
''' program stays a DEMO: this window unlocks nothing and sells nothing.
''' </summary>
Public Class ImprovementsForm

    Private Sub ImprovementsForm_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        TopMost = False
        ALL_PANEL_OnOFF(True)
    End Sub
End Class
