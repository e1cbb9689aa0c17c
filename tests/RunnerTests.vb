''' <summary>
''' The file commands through Commons.THE_RUNNER, on folders made under a temp dir: the window's
''' controls are set as the user sets them, then SEZ_JOB.SET_VAR, SEZ_FILE.FULL_SCAN and the runner,
''' as a cycle of the job does once its check-up has passed.
''' </summary>
Public Class RunnerTests
    Implements IDisposable
    Private ReadOnly F As Main = MoveBOT_2020.My.MyProject.Forms.Main
    Private ReadOnly Radice As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly Src As String = Path.Combine(Radice, "src")
    Private ReadOnly Files As String() = {"a.txt", "b.bin", Path.Combine("sub", "c.txt")}

    ' src/a.txt, src/b.bin (100 kB, several buffers) and src/sub/c.txt; the destination dst beside src.
    Public Sub New()
        Directory.CreateDirectory(Path.Combine(Src, "sub"))
        Directory.CreateDirectory(Path.Combine(Radice, "dst"))
        File.WriteAllText(Path.Combine(Src, Files(0)), "alpha")
        Dim Dati(99999) As Byte
        Dim Caso As New Random(7)
        Caso.NextBytes(Dati)
        File.WriteAllBytes(Path.Combine(Src, Files(1)), Dati)
        File.WriteAllText(Path.Combine(Src, Files(2)), "gamma")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(Radice, True)
    End Sub

    Private Function Run(Comando As RadioButton, Optional Sovrascrivi As Boolean = True) As Long
        OPZ_Mostra_MSG = 0 ' an error is logged and never waits on a box
        F.ListBox_Folders.Items.Clear()
        F.ListBox_Folders.Items.Add(Src)
        F.Cartella_Dest_Label.Text = Path.Combine(Radice, "dst")
        For Each r As RadioButton In {F.RadioButton_COPIA, F.RadioButton_TAGLIA, F.RadioButton_CESTINA, F.RadioButton_ELIMINA, F.RadioButton_ESEGUI}
            r.Checked = r Is Comando
        Next
        F.CheckBox_OVERWRITE.Checked = Sovrascrivi
        STATUS_JOB_is_STOPPED = False
        SEZ_JOB.SET_VAR(False, "")
        Assert.Equal(0, SEZ_FILE.FULL_SCAN(False, True))
        STATUS_CHECKUP_OK = True
        Return THE_RUNNER()
    End Function

    Private Function Dest(Nome As String) As String
        Return Path.Combine(Radice, "dst", "src", Nome)
    End Function

    <Fact>
    Public Sub Copy_leaves_byte_identical_copies()
        Assert.Equal(3L, Run(F.RadioButton_COPIA))
        For Each Nome In Files
            Assert.Equal(File.ReadAllBytes(Path.Combine(Src, Nome)), File.ReadAllBytes(Dest(Nome)))
        Next
    End Sub

    <Fact>
    Public Sub Copy_keeps_an_existing_destination_when_overwrite_is_off()
        Directory.CreateDirectory(Path.GetDirectoryName(Dest(Files(0))))
        File.WriteAllText(Dest(Files(0)), "old")
        Run(F.RadioButton_COPIA, False)
        Assert.Equal("old", File.ReadAllText(Dest(Files(0))))
        Assert.Equal("gamma", File.ReadAllText(Dest(Files(2))))
    End Sub

    <Fact>
    Public Sub Move_leaves_only_the_destination()
        Dim Prima As Byte() = File.ReadAllBytes(Path.Combine(Src, Files(1)))
        Assert.Equal(3L, Run(F.RadioButton_TAGLIA))
        Assert.Empty(Directory.GetFiles(Src, "*", SearchOption.AllDirectories))
        Assert.Equal(Prima, File.ReadAllBytes(Dest(Files(1))))
        Assert.Equal("gamma", File.ReadAllText(Dest(Files(2))))
    End Sub

    <Fact>
    Public Sub Trash_moves_the_files_into_the_desktop_trash()
        Dim Home As String = Environment.GetEnvironmentVariable("HOME")
        Environment.SetEnvironmentVariable("HOME", Radice) ' the stand-in's trash, not the real one
        Try
            Assert.Equal(3L, Run(F.RadioButton_CESTINA))
        Finally
            Environment.SetEnvironmentVariable("HOME", Home)
        End Try
        Dim Trash As String = Path.Combine(Radice, ".local", "share", "Trash")
        Assert.Empty(Directory.GetFiles(Src, "*", SearchOption.AllDirectories))
        Assert.Equal("gamma", File.ReadAllText(Path.Combine(Trash, "files", "c.txt")))
        Assert.Contains("Path=" & Path.Combine(Src, Files(2)), File.ReadAllText(Path.Combine(Trash, "info", "c.txt.trashinfo")))
        Assert.Equal(3, Directory.GetFiles(Path.Combine(Trash, "info")).Length)
    End Sub

    <Fact>
    Public Sub Delete_removes_the_files()
        Assert.Equal(3L, Run(F.RadioButton_ELIMINA))
        Assert.Empty(Directory.GetFiles(Radice, "*", SearchOption.AllDirectories))
    End Sub
End Class
