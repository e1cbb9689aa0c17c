''' <summary>
''' The job's sections set through the window's controls (a click's handler runs SET_VAR), then
''' the scan and the check-up read the JOB_* variables. Error boxes are off (OPZ_Mostra_MSG = 0).
''' </summary>
Public Class SectionTests

    Private ReadOnly f As Main = MoveBOT_2020.My.MyProject.Forms.Main
    Private ReadOnly Cartella As String = Path.Combine(Path.GetTempPath(), "mvb_sez_" & Guid.NewGuid.ToString("N"))

    Public Sub New()
        OPZ_Mostra_MSG = 0
        ' The pickers' Text, which SEZ_TIME parses, is empty until their window handles exist.
        Dim h As IntPtr = f.DateTimePicker_ORARIO.Handle : h = f.DateTimePicker_DATA.Handle
    End Sub

    ' A click on a check box, as the user's: it ticks or unticks the box, then raises Click.
    Private Shared Sub Clic(Casella As CheckBox)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Casella, {EventArgs.Empty})
    End Sub

    ' The values without a handler reach the job through SET_VAR, as ERROR_CHECKING runs it.
    Private Function Scansiona() As String
        SEZ_JOB.SET_VAR(False, "")
        SEZ_FILE.FULL_SCAN(False, True)
        Return String.Join(",", STATUS_File_Origine.Select(Function(p) Path.GetFileName(p)).OrderBy(Function(p) p))
    End Function

    <Fact>
    Public Sub Section_clicks_change_the_job_and_which_files_the_scan_picks()
        Directory.CreateDirectory(Cartella)
        File.WriteAllBytes(Path.Combine(Cartella, "a.txt"), New Byte(99) {})
        File.WriteAllBytes(Path.Combine(Cartella, "b.mp3"), New Byte(2999) {})
        File.WriteAllBytes(Path.Combine(Cartella, "c.txt"), New Byte(599) {})
        f.ListBox_Folders.Items.Clear()
        f.ListBox_Folders.Items.Add(Cartella)
        f.RadioButton_ALL_dim.PerformClick()
        f.RadioButton_ALL_file.PerformClick()
        Assert.Equal("a.txt,b.mp3,c.txt", Scansiona())

        ' Common groups: a click on documents only.
        f.RadioButton_COMMON.PerformClick()
        f.SF_documenti.Checked = False
        Clic(f.SF_documenti)
        Assert.False(f.Panel2.Enabled)
        Assert.Equal("a.txt,c.txt", Scansiona())

        ' Custom list, saved to ep_movebot.cfg, cleared and loaded back.
        f.RadioButton_CUSTOM.PerformClick()
        f.TextBox_EXTs.Text = "mp3"
        f.ToolStripButton_save_EXT.PerformClick()
        f.ToolStripButton_clean_EXT.PerformClick()
        Assert.Equal("", f.TextBox_EXTs.Text)
        f.ToolStripButton_load_EXT.PerformClick()
        Assert.Equal("b.mp3", Scansiona())

        ' Sizes, all extensions: at least 1 KB, at most 1 KB, between 200 bytes and 1 KB.
        f.RadioButton_ALL_file.PerformClick()
        f.NumericUpDown_SUP.Value = 1 : f.ComboBox_SUP.SelectedIndex = 1
        f.NumericUpDown_INF.Value = 1 : f.ComboBox_INF.SelectedIndex = 1
        f.RadioButton_SUP.PerformClick()
        Assert.False(f.NumericUpDown_INF.Enabled)
        Assert.Equal("b.mp3", Scansiona())
        f.RadioButton_INF.PerformClick()
        Assert.Equal("a.txt,c.txt", Scansiona())
        f.NumericUpDown_INF.Value = 200 : f.ComboBox_INF.SelectedIndex = 0
        f.RadioButton_TRA.PerformClick()
        Assert.Equal("c.txt", Scansiona())
        f.RadioButton_ALL_dim.PerformClick()
        Assert.Equal("a.txt,b.mp3,c.txt", Scansiona())
        Directory.Delete(Cartella, True)

        ' The command: a click changes the job; "Default" sets Notepad in the system folder.
        f.RadioButton_ESEGUI.PerformClick()
        Assert.Equal("ESE", JOB_Comando_Da_Eseguire)
        f.ToolStripButton_RESET.PerformClick()
        Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.System) & "\notepad.exe", f.Label_EXE.Text)
        Assert.Equal(f.Label_EXE.Text, JOB_File_Da_Eseguire)
        f.RadioButton_COPIA.PerformClick()
        Assert.Equal("COP", JOB_Comando_Da_Eseguire)

        ' The time converter shows the interval as D:HH:MM:SS.
        f.RadioButton_TMODE.PerformClick()
        f.NumericUpDown_TEMPO.Value = 2
        f.HH_RadioButton.PerformClick()
        Assert.Equal("0:02:00:00", f.Label11.Text)
    End Sub

    <Fact>
    Public Sub Check_up_reports_a_missing_source_or_destination_in_the_log()
        Directory.CreateDirectory(Cartella)
        f.ListBox_Folders.Items.Clear()
        f.ListBox_Folders.Items.Add(Path.Combine(Cartella, "missing"))
        f.Cartella_Dest_Label.Text = Cartella
        f.CheckBox_VERBOSE.Checked = False
        f.RadioButton_TMODE.Checked = True
        f.RegistroListBox.Items.Clear()

        SET_CHECK()
        Assert.False(STATUS_CHECKUP_OK)
        Assert.Contains(f.RegistroListBox.Items.Cast(Of Object), Function(l) l.ToString.Contains("N00E0002"))

        ' The file list of the same source: the folder's error goes to the log.
        f.RegistroListBox.Items.Clear()
        f.ToolStripButton_FileList.PerformClick()
        Assert.Contains(f.RegistroListBox.Items.Cast(Of Object), Function(l) l.ToString.Contains("missing"))

        ' A missing destination is one error of the second test, counted once in the error sum.
        f.ListBox_Folders.Items.Clear()
        f.ListBox_Folders.Items.Add(Cartella)
        f.Cartella_Dest_Label.Text = Cartella & "_missing"
        SET_CHECK()
        Assert.Contains(f.RegistroListBox.Items.Cast(Of Object), Function(l) l.ToString.Contains("0002 - N00E0000N01E0002"))
        Assert.Equal(2L, STATUS_ERROR_SUM)
        Directory.Delete(Cartella, True)
    End Sub

    ' Folders whose names begin with another's ("a", "a2", "a3") are neither nested nor equal: the
    ' check-up passes them, and a file keeps its own source folder's name in the copy and in Look's
    ' list, whatever the folders' order.
    <Fact>
    Public Sub Folders_sharing_a_name_s_start_pass_the_check_up_and_keep_their_own_names()
        Dim a As String = Path.Combine(Cartella, "a"), x As String = Path.Combine(Cartella, "a2", "x"), d As String = Path.Combine(Cartella, "a3")
        Directory.CreateDirectory(a) : Directory.CreateDirectory(x) : Directory.CreateDirectory(d)
        File.WriteAllText(Path.Combine(x, "f.txt"), "f")
        f.ListBox_Folders.Items.Clear()
        f.ListBox_Folders.Items.Add(a) : f.ListBox_Folders.Items.Add(x)
        f.Cartella_Dest_Label.Text = d
        f.CheckBox_VERBOSE.Checked = False
        f.RadioButton_TMODE.Checked = True
        f.RadioButton_COPIA.PerformClick()
        SET_CHECK()
        Assert.True(STATUS_CHECKUP_OK)
        Assert.Equal(1L, THE_RUNNER())
        Assert.Equal("f", File.ReadAllText(Path.Combine(d, "x", "f.txt")))

        f.ListBox_Folders.Items.Clear()
        f.ListBox_Folders.Items.Add(x) : f.ListBox_Folders.Items.Add(a)
        f.ToolStripButton_Show_curr.PerformClick()
        Assert.Contains(Path.Combine(d, "x", "f.txt"), File.ReadAllText(ListFile_Path))
        Directory.Delete(Cartella, True)
    End Sub

    <Fact>
    Public Sub Look_writes_the_file_list_and_leaves_the_window_as_the_check_up_does()
        Directory.CreateDirectory(Path.Combine(Cartella, "src"))
        Directory.CreateDirectory(Path.Combine(Cartella, "dst"))
        File.WriteAllText(Path.Combine(Cartella, "src", "a.txt"), "a")
        f.ListBox_Folders.Items.Clear()
        f.ListBox_Folders.Items.Add(Path.Combine(Cartella, "src"))
        f.Cartella_Dest_Label.Text = Path.Combine(Cartella, "dst")
        f.CheckBox_VERBOSE.Checked = False
        f.RadioButton_TMODE.Checked = True
        SET_CHECK()
        Assert.True(STATUS_CHECKUP_OK)

        f.ToolStripButton_Show_curr.PerformClick()
        Assert.Contains(Path.Combine(Cartella, "src", "a.txt"), File.ReadAllText(ListFile_Path))
        Assert.True(f.Button_START.Enabled)
        Assert.True(f.GroupBox_FOLDERS.Enabled)
        Directory.Delete(Cartella, True)
    End Sub

End Class
