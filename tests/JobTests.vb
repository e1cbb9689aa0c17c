''' <summary>
''' The job file, the sniffer, the size filter check and one run of the job processor, through the
''' real main window. Error boxes are switched off (OPZ_Mostra_MSG = 0) so no test waits on one.
''' </summary>
Public Class JobTests

    Private Shared Function NewFolder(name As String) As String
        Dim p As String = Path.Combine(Path.GetTempPath(), "mvbt_job_" & Guid.NewGuid().ToString("N"), name)
        Directory.CreateDirectory(p)
        Return p
    End Function

    Private Shared Function Window() As Main
        Commons.OPZ_Mostra_MSG = 0
        Dim f As Main = MoveBOT_2020.My.MyProject.Forms.Main
        ' The pickers' Text, which SEZ_TIME parses, is empty until their window handles exist.
        Dim h As IntPtr = f.DateTimePicker_ORARIO.Handle : h = f.DateTimePicker_DATA.Handle
        f.CheckBox_VERBOSE.Checked = False
        f.ListBox_Folders.Items.Clear()
        f.RadioButton_ALL_file.Checked = True
        f.RadioButton_ALL_dim.Checked = True
        f.RadioButton_COPIA.Checked = True
        f.RadioButton_TMODE.Checked = True
        f.MM_RadioButton.Checked = True
        f.CheckBox_SNIFFER.Checked = False
        f.CheckBox_Instant_Command.Checked = False
        Return f
    End Function

    ' One source holding a.txt and a destination in the window; returns the destination.
    Private Shared Function Copia(f As Main) As String
        Dim a As String = NewFolder("src"), d As String = NewFolder("dst")
        File.WriteAllText(Path.Combine(a, "a.txt"), "MoveBOT")
        f.ListBox_Folders.Items.Add(a)
        f.Cartella_Dest_Label.Text = d
        Return d
    End Function

    <Fact>
    Public Sub Job_file_saved_and_loaded_gives_back_every_section()
        Dim f As Main = Window()
        Dim a As String = NewFolder("a"), b As String = NewFolder("b"), d As String = NewFolder("d")
        Dim jobFile As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".mjfd")
        Dim giorno As Date = Date.Today.AddDays(3)
        f.ListBox_Folders.Items.Add(a)
        f.ListBox_Folders.Items.Add(b)
        f.Cartella_Dest_Label.Text = d
        f.RadioButton_CUSTOM.Checked = True
        f.TextBox_EXTs.Text = "txt,log"
        f.RadioButton_TRA.Checked = True
        f.NumericUpDown_INF.Value = 3 : f.ComboBox_INF.SelectedIndex = 1
        f.NumericUpDown_SUP.Value = 5 : f.ComboBox_SUP.SelectedIndex = 2
        f.RadioButton_TAGLIA.Checked = True
        f.RadioButton_DMODE.Checked = True
        f.Data_RadioButton.Checked = True
        f.DateTimePicker_DATA.Value = giorno
        f.NumericUpDown_TEMPO.Value = 7
        f.GG_RadioButton.Checked = True
        f.CheckBox_SNIFFER.Checked = True
        f.CheckBox_OVERWRITE.Checked = True
        SEZ_JOB.SET_VAR(False, "")
        SEZ_JOB.SAVE(jobFile)

        ' Another job in the window, then the saved one back.
        Window()
        f.TextBox_EXTs.Text = "*.*"
        f.Cartella_Dest_Label.Text = "..."
        f.ComboBox_INF.SelectedIndex = 0 : f.ComboBox_SUP.SelectedIndex = 0
        f.CheckBox_OVERWRITE.Checked = False
        SEZ_JOB.LOAD(jobFile)
        SEZ_JOB.SET_VAR(False, "") ' as JOB_CARICA does after the load

        Assert.Equal(2, f.ListBox_Folders.Items.Count)
        Assert.Equal(a, f.ListBox_Folders.Items(0)) : Assert.Equal(b, f.ListBox_Folders.Items(1))
        Assert.Equal(d, f.Cartella_Dest_Label.Text)
        Assert.True(f.RadioButton_CUSTOM.Checked)
        Assert.Equal("txt,log", f.TextBox_EXTs.Text)
        Assert.True(f.RadioButton_TRA.Checked)
        Assert.Equal(3D, f.NumericUpDown_INF.Value) : Assert.Equal(1, f.ComboBox_INF.SelectedIndex)
        Assert.Equal(5D, f.NumericUpDown_SUP.Value) : Assert.Equal(2, f.ComboBox_SUP.SelectedIndex)
        Assert.True(f.RadioButton_TAGLIA.Checked)
        Assert.True(f.RadioButton_DMODE.Checked)
        Assert.True(f.Data_RadioButton.Checked)
        Assert.Equal(giorno, f.DateTimePicker_DATA.Value.Date)
        Assert.Equal(7D, f.NumericUpDown_TEMPO.Value)
        Assert.True(f.GG_RadioButton.Checked)
        Assert.True(f.CheckBox_SNIFFER.Checked)
        Assert.True(f.CheckBox_OVERWRITE.Checked)
        ' The variables agree with the window: the units as the codes SCANNING reads.
        Assert.Equal("2", Commons.JOB_Num_Cartelle_di_Origine)
        Assert.Equal("1", Commons.JOB_Dimensioni_INF_Unita_di_Misura)
        Assert.Equal("2", Commons.JOB_Dimensioni_SUP_Unita_di_Misura)
        Assert.Equal("MOV", Commons.JOB_Comando_Da_Eseguire)
    End Sub

    <Fact>
    Public Sub Sniff_sees_a_change_and_then_none()
        Dim f As Main = Window()
        Dim a As String = NewFolder("a")
        File.WriteAllText(Path.Combine(a, "one.txt"), "12345")
        f.ListBox_Folders.Items.Add(a)
        SEZ_JOB.SET_VAR(False, "")
        Commons.STATUS_SNIFF_N_NOW = 0 : Commons.STATUS_SNIFF_D_NOW = 0

        Assert.NotEqual(CByte(0), SEZ_JOB.SNIFF(False))     ' nothing seen before: a change
        Assert.Equal(CByte(0), SEZ_JOB.SNIFF(False))        ' same files: no change
        File.WriteAllText(Path.Combine(a, "two.txt"), "123")
        Assert.Equal(CByte(3), SEZ_JOB.SNIFF(False))        ' count (1) and size (2) changed
        Assert.Equal("2", f.Label_SNIFFER_N_now.Text)
        Assert.Equal("1", f.Label_SNIFFER_N_old.Text)
    End Sub

    <Fact>
    Public Sub Size_filter_check_passes_and_fails()
        Window()
        Commons.JOB_Modalita_Dimensioni = "TRA"
        Commons.JOB_Dimensioni_INF = "2" : Commons.JOB_Dimensioni_INF_Unita_di_Misura = "2"   ' 2 MB
        Commons.JOB_Dimensioni_SUP = "1" : Commons.JOB_Dimensioni_SUP_Unita_di_Misura = "3"   ' 1 GB
        Assert.Equal(0, SEZ_DIM.CHK_ERROR(False))
        ' 5 KB to 1000 bytes lets no file through.
        Commons.JOB_Dimensioni_INF = "5" : Commons.JOB_Dimensioni_INF_Unita_di_Misura = "1"
        Commons.JOB_Dimensioni_SUP = "1000" : Commons.JOB_Dimensioni_SUP_Unita_di_Misura = "0"
        Assert.Equal(2, SEZ_DIM.CHK_ERROR(False))
        ' A unit that is not a code SCANNING reads.
        Commons.JOB_Modalita_Dimensioni = "SUP"
        Commons.JOB_Dimensioni_SUP_Unita_di_Misura = "MB"
        Assert.Equal(1, SEZ_DIM.CHK_ERROR(False))
    End Sub

    <Fact>
    Public Sub Start_runs_an_instant_copy_cycle_until_stopped()
        Dim f As Main = Window()
        Dim d As String = Copia(f)
        f.CheckBox_Instant_Command.Checked = True
        f.NumericUpDown_TEMPO.Value = 1

        ' Stop once the first cycle is counted: the processor then leaves its wait.
        Dim fermo As New Timer With {.Interval = 100}
        AddHandler fermo.Tick, Sub() If Commons.STATUS_N_CICLO >= 1 Then Commons.STATUS_JOB_is_STOPPED = True
        Commons.STATUS_N_CICLO = 0
        Commons.STATUS_JOB_is_STOPPED = False
        fermo.Start()
        SEZ_JOB.START(False)
        fermo.Stop()

        Assert.Equal(1, Commons.STATUS_N_CICLO)
        Assert.False(Commons.STATUS_JOB_is_STARTED)
        Assert.Equal("001", f.Label_Mon_Cycle.Text)
        Assert.Equal("MoveBOT", File.ReadAllText(Path.Combine(d, "src", "a.txt")))
    End Sub

    <Fact>
    Public Sub Date_mode_runs_its_command_once_at_its_date()
        Dim f As Main = Window()
        Dim d As String = Copia(f)
        ' The mode counts whole minutes: the next one is the date.
        Dim giorno As Date = Now.AddMinutes(1)
        giorno = giorno.AddSeconds(-giorno.Second)
        f.RadioButton_DMODE.Checked = True
        f.Data_RadioButton.Checked = True
        f.DateTimePicker_DATA.Value = giorno : f.DateTimePicker_ORARIO.Value = giorno
        f.RegistroListBox.Items.Clear()

        ' A job that never reaches its date is stopped after 90 s.
        Dim fermo As New Timer With {.Interval = 90000}
        AddHandler fermo.Tick, Sub() Commons.STATUS_JOB_is_STOPPED = True
        fermo.Start()
        f.Monitor_Status_Timer.Start()
        SET_START()
        fermo.Stop()

        Assert.True(Now >= giorno)
        Assert.Equal("001", f.Label_Mon_Cycle.Text)
        ' The monitor's final figures at its next tick, and the overall bar after the last file.
        Dim tick As Date = Now.AddSeconds(1.5)
        Do While Now < tick : Application.DoEvents() : Loop
        Assert.Equal("1/1", f.Label_Mon_Num_File.Text)
        Assert.Equal(100, f.ProgressBar2.Value)
        Assert.Equal("MoveBOT", File.ReadAllText(Path.Combine(d, "src", "a.txt")))
        Assert.DoesNotContain(f.RegistroListBox.Items.Cast(Of Object), Function(l) l.ToString.Contains("N06E0008"))
        f.RadioButton_TMODE.Checked = True
    End Sub

End Class
