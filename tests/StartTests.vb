''' <summary>
''' The program's own start path: the main window and its controls are created without an exception.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub Main_window_is_created_with_its_controls()
        Dim f As Main = MoveBOT_2020.My.MyProject.Forms.Main
        Assert.NotNull(f.RegistroListBox)
        Assert.NotNull(f.ListBox_Folders)
    End Sub
End Class
