Imports System.Reflection
Imports Microsoft.Win32

''' <summary>
''' The shell of the main window: the start, the languages, the options and the start with the
''' system, through Main's own handlers. No path here opens a modal box.
''' </summary>
Public Class ShellTests

    Private ReadOnly m As Main = MoveBOT_2020.My.MyProject.Forms.Main

    <Fact>
    Public Sub First_start_creates_the_option_and_job_files_and_waits_for_the_licence()
        For Each f As String In {OPZ_Path, Default_Path_JOB, Lic_Path}
            If File.Exists(f) Then File.Delete(f)
        Next
        ' The window's first Show raises Main.Load; when another test has shown it already, Load is
        ' raised again. (The pickers' texts, which the job's handlers read, exist once it is shown.)
        If m.Visible Then
            GetType(Form).GetMethod("OnLoad", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(m, {EventArgs.Empty})
        Else
            m.Show()
        End If

        Assert.True(File.Exists(OPZ_Path))
        Assert.True(File.Exists(Default_Path_JOB))
        Assert.Contains("Main_Load", File.ReadAllText(Log_Path))
        Dim licenza As Licence_Form = MoveBOT_2020.My.MyProject.Forms.Licence_Form
        Assert.True(licenza.Visible)
        Assert.False(m.MenuStrip1.Enabled)

        ' Confirm stays disabled until the box is ticked; the user's Confirm writes mvbt.lic and
        ' gives the window back.
        Assert.False(licenza.GO_Button.Enabled)
        licenza.CheckBox1.Checked = True
        Assert.True(licenza.GO_Button.Enabled)
        licenza.GO_Button.PerformClick()
        Assert.True(File.Exists(Lic_Path))
        Assert.True(m.MenuStrip1.Enabled)
    End Sub

    <Fact>
    Public Sub Language_item_sets_the_language_and_translates_the_window()
        m.ItalianoToolStripMenuItem.PerformClick()
        Assert.Equal(1, CInt(OPZ_Linguaggio))
        Assert.Equal("REGISTRO EVENTI", m.GroupBox_LOG.Text)
        Assert.True(m.ItalianoToolStripMenuItem.Checked)

        m.EnglishToolStripMenuItem.PerformClick()
        Assert.Equal(0, CInt(OPZ_Linguaggio))
        Assert.Equal("EVENT LOG", m.GroupBox_LOG.Text)
    End Sub

    <Fact>
    Public Sub Option_is_saved_to_mvbt_opz_and_loaded_back()
        Dim prima As Byte = OPZ_CheckUpdate
        m.CheckUpdateShowToolStripMenuItem.PerformClick()
        Dim salvato As Byte = OPZ_CheckUpdate
        Assert.NotEqual(prima, salvato)
        m.ApplicaESalvaToolStripMenuItem.PerformClick()
        ' The fifth line of mvbt.opz is "Show updates".
        Assert.Equal(Format(salvato, "00000000"), File.ReadAllLines(OPZ_Path)(4))

        m.CheckUpdateShowToolStripMenuItem.PerformClick()
        SEZ_OPZ.LOAD(False)
        Assert.Equal(salvato, OPZ_CheckUpdate)
        Assert.Equal(salvato = 1, m.CheckUpdateShowToolStripMenuItem.Checked)
    End Sub

    <Fact>
    Public Sub Expansions_window_shows_its_text_at_each_opening()
        For i As Integer = 1 To 2
            m.AcquistaPotenziamentiToolStripMenuItem.PerformClick()
            Dim finestra As ImprovementsForm = MoveBOT_2020.My.MyProject.Forms.ImprovementsForm
            Assert.True(finestra.Visible)
            Assert.NotEqual("", finestra.Label19.Text)
            finestra.Close()
        Next
        Assert.True(m.MenuStrip1.Enabled)
    End Sub

    <Fact>
    Public Sub Mini_monitor_hide_hides_the_main_window_and_main_or_the_tray_brings_it_back()
        ' The window on screen, its licence accepted as the user accepts it.
        If Not m.Visible Then m.Show()
        Dim licenza As Licence_Form = MoveBOT_2020.My.MyProject.Forms.Licence_Form
        If licenza.Visible Then licenza.CheckBox1.Checked = True : licenza.GO_Button.PerformClick()

        m.Button_HIDE.PerformClick()
        Dim mini As MiniMonitorForm = MoveBOT_2020.My.MyProject.Forms.MiniMonitorForm
        Assert.True(mini.Visible) : Assert.False(m.Visible)
        ' Under Mono a window whose handle is made again shows again, without its menus.
        Dim finestra As IntPtr = m.Handle
        mini.Button2.PerformClick()
        Application.DoEvents()
        Assert.False(mini.Visible) : Assert.False(m.Visible)
        Assert.Equal(finestra, m.Handle)
        Assert.True(m.NotifyIcon1.Visible)
        m.ToolStripMenuItem1.PerformClick()
        Assert.True(m.Visible)

        m.Button_HIDE.PerformClick()
        mini = MoveBOT_2020.My.MyProject.Forms.MiniMonitorForm
        mini.Button1.PerformClick()
        Application.DoEvents()
        Assert.False(mini.Visible) : Assert.True(m.Visible)
        Assert.True(m.MenuStrip1.Visible)
    End Sub

    <Fact>
    Public Sub Start_with_the_system_writes_and_removes_the_registry_value()
        Const RUN As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run"
        ' The value's name is the program's product name (Application.ProductName in its own code).
        Dim nome As String = GetType(Main).Assembly.GetCustomAttribute(Of AssemblyProductAttribute)().Product
        OPZ_AutoStart = 0
        m.AvviaConWindowsToolStripMenuItem.PerformClick()
        Assert.Equal(Application.ExecutablePath, Registry.CurrentUser.OpenSubKey(RUN).GetValue(nome))
        Assert.True(m.AvviaConWindowsToolStripMenuItem.Checked)

        m.AvviaConWindowsToolStripMenuItem.PerformClick()
        Assert.Null(Registry.CurrentUser.OpenSubKey(RUN).GetValue(nome))
        Assert.Equal(0, CInt(OPZ_AutoStart))
    End Sub

End Class
