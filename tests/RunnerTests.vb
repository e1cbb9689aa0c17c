''' <summary>
''' The file commands through Commons.THE_RUNNER, on folders made under a temp dir, as a cycle of the
''' job runs them once its check-up has passed.
''' </summary>
Public Class RunnerTests
    Implements IDisposable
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

    ' The job as SEZ_JOB.SET_VAR leaves it from the window: one source, the destination, all files
    ' of any size, the command and the overwrite rule; then the scan and the runner.
    Private Function Run(Comando As String, Optional Sovrascrivi As Byte = 1) As Long
        OPZ_Mostra_MSG = 0 ' an error is logged and never waits on a box
        JOB_Cartelle_di_Origine = {Src}
        JOB_Cartella_di_Destinazione = Path.Combine(Radice, "dst")
        JOB_Estensioni_Personalizzate = "*.*"
        JOB_Modalita_Dimensioni = "ALL"
        JOB_Comando_Da_Eseguire = Comando
        OPZ_Sovrascrittura = Sovrascrivi
        STATUS_JOB_is_STOPPED = False
        Assert.Equal(0, SEZ_FILE.FULL_SCAN(False, True))
        STATUS_CHECKUP_OK = True
        Return THE_RUNNER()
    End Function

    Private Function Dest(Nome As String) As String
        Return Path.Combine(Radice, "dst", "src", Nome)
    End Function

    <Fact>
    Public Sub Copy_leaves_byte_identical_copies()
        Assert.Equal(3L, Run("COP"))
        For Each Nome In Files
            Assert.Equal(File.ReadAllBytes(Path.Combine(Src, Nome)), File.ReadAllBytes(Dest(Nome)))
        Next
    End Sub

    ' Copy and Move skip a file whose destination exists: both the kept destination and the source stay.
    <Theory>
    <InlineData("COP")>
    <InlineData("MOV")>
    Public Sub An_existing_destination_and_its_source_stay_when_overwrite_is_off(Comando As String)
        Directory.CreateDirectory(Path.GetDirectoryName(Dest(Files(0))))
        File.WriteAllText(Dest(Files(0)), "old")
        Run(Comando, 0)
        Assert.Equal("old", File.ReadAllText(Dest(Files(0))))
        Assert.Equal("alpha", File.ReadAllText(Path.Combine(Src, Files(0))))
        Assert.Equal("gamma", File.ReadAllText(Dest(Files(2))))
    End Sub

    ' The speed timer's ticks of a second cycle, up to one more tick after it, measure that cycle's
    ' bytes: the first cycle's last count does not hide them.
    <Fact>
    Public Sub A_second_cycle_has_a_speed_above_zero()
        Dim Velocita As Double = 0, Ticks As Integer = 0
        Dim Misura As EventHandler = Sub()
                                         Velocita = Math.Max(Velocita, STATUS_SPEED_Calc)
                                         Ticks += 1
                                     End Sub
        ' The runner stops the timer at its end: one more tick, pumped as the window does.
        Dim Ancora As Action = Sub()
                                   Dim Prima As Integer = Ticks, Limite As Date = Now.AddSeconds(30)
                                   SEZ_TIME.SPEED_CALCULATION_START()
                                   Do While Ticks = Prima AndAlso Now < Limite : Application.DoEvents() : Loop
                                   SEZ_TIME.SPEED_CALCULATION_STOP()
                               End Sub
        Dim Timer As Timer = MoveBOT_2020.My.MyProject.Forms.Main.Timer_SpeedCalc
        AddHandler Timer.Tick, Misura
        Try
            Run("COP") : Ancora()
            Velocita = 0
            Run("COP") : Ancora()
        Finally
            RemoveHandler Timer.Tick, Misura
        End Try
        Assert.True(Velocita > 0)
    End Sub

    <Fact>
    Public Sub Move_leaves_only_the_destination()
        Dim Prima As Byte() = File.ReadAllBytes(Path.Combine(Src, Files(1)))
        Assert.Equal(3L, Run("MOV"))
        Assert.Empty(Directory.GetFiles(Src, "*", SearchOption.AllDirectories))
        Assert.Equal(Prima, File.ReadAllBytes(Dest(Files(1))))
        Assert.Equal("gamma", File.ReadAllText(Dest(Files(2))))
    End Sub

    <Fact>
    Public Sub Trash_moves_the_files_into_the_desktop_trash()
        Dim Home As String = Environment.GetEnvironmentVariable("HOME")
        Environment.SetEnvironmentVariable("HOME", Radice) ' the stand-in's trash, not the real one
        Try
            Assert.Equal(3L, Run("CES"))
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
        Assert.Equal(3L, Run("ELI"))
        Assert.Empty(Directory.GetFiles(Radice, "*", SearchOption.AllDirectories))
    End Sub
End Class
