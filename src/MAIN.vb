Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True while the close box's question is open, so a second close (or the End inside
    ''' EXIT_FROM_MOVEBOT) does not ask again.
    ''' </summary>
    Private Chiusura As Boolean = False

#Region "START-UP AND CLOSING"
    ''' <summary>
    ''' The start: options (created when missing), the DEMO state, the default job (created when
    ''' missing), the times and the monitor, the panels ready and the status timers running. The
    ''' licence comes last, so that on the first start its lock of the panels stays on.
    ''' </summary>
    Private Sub Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim st As New StackTrace
        SEZ_LOG.SUBROUTINE("{" & Replace(st.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & st.GetFrame(0).GetMethod.Name & "}")

        SEZ_OPZ.LOAD()
        CODE_VALIDATOR()
        JOB_CARICA("")
        MONITOR_RESET_VALUE()
        JOB_STARTED_PANEL_ACTIVED(True, True, False, False, True)
        SEZ_LIC.SHOW_LICENCE(OPZ_Linguaggio)

        Monitor_Status_Timer.Start()
        Status_Timer_Flash.Start()
        Timer_LED_Checking.Start()
    End Sub

    ''' <summary>
    ''' Once the window is on screen: hidden again when "Start in the system tray" is on (the
    ''' PUT_IN_TRAYBAR of SEZ_OPZ.LOAD ran while it was being shown), the updates page when "Show
    ''' updates" is on, and the job when its auto-start is on and the licence is accepted. SET_START
    ''' returns only when the job stops, so it runs once this handler has returned: Mono raises Shown
    ''' again at each later show while the handler runs.
    ''' </summary>
    Private Sub Main_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If OPZ_AutoTray = 1 Then Hide()
        If OPZ_CheckUpdate = 1 Then SEZ_FOLD.OPEN(My.Settings.Aggiornamenti)
        If CheckBox_JOB_AUTO.Checked And IO.File.Exists(Lic_Path) Then BeginInvoke(New MethodInvoker(AddressOf SET_START))
    End Sub

    ''' <summary>
    ''' The user's close goes through EXIT_FROM_MOVEBOT, which ends the program itself on Yes; when
    ''' it returns, the answer was No or a job is running, and the window stays open. Other closes
    ''' (Application.Restart of FULL_RESET, system shutdown) pass.
    ''' </summary>
    Private Sub Main_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason <> CloseReason.UserClosing Or Chiusura Then Return
        Chiusura = True
        e.Cancel = Not EXIT_FROM_MOVEBOT()
        Chiusura = False
    End Sub

    Private Sub EsciToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EsciToolStripMenuItem.Click, ToolStripMenuItem3.Click
        EXIT_FROM_MOVEBOT()
    End Sub
#End Region

#Region "TIMERS"
    ''' <summary>
    ''' The status strip, and the monitor's figures while a job runs and once more when it has ended.
    ''' </summary>
    Private Sub Monitor_Status_Timer_Tick(sender As Object, e As EventArgs) Handles Monitor_Status_Timer.Tick
        Label_DOWN_Orologio.Text = Now.ToString
        Label_DOWN_RAM.Text = BYTE_Converter(Process.GetCurrentProcess.WorkingSet64, 2)
        If IO.Directory.Exists(JOB_Cartella_di_Destinazione) Then
            Dim Disco As New IO.DriveInfo(IO.Path.GetPathRoot(JOB_Cartella_di_Destinazione))
            Dest_Disk_Label.Text = Disco.Name
            Disk_Space_Free_Label.Text = BYTE_Converter(Disco.AvailableFreeSpace, 2)
        End If
        FileN_Laberl.Text = MONITOR_Num_File

        Static Job_Avviato As Boolean
        If STATUS_JOB_is_STARTED Or Job_Avviato Then
            Label_Mon_Num_File.Text = MONITOR_Num_File
            Label_Mon_Dim_File.Text = MONITOR_Dim_File
            Label_Mon_DimFileCurr.Text = BYTE_Converter(STATUS_DIMFILE_CURR, 2)
            Label_Mon_Cycle.Text = MONITOR_Cycle
        End If
        Job_Avviato = STATUS_JOB_is_STARTED
    End Sub

    ''' <summary>
    ''' One second less to the next start; SHOW_COUNTDOWN stops this timer once it has run out.
    ''' </summary>
    Private Sub Timer_ContoAllaRovescia_Tick(sender As Object, e As EventArgs) Handles Timer_ContoAllaRovescia.Tick
        STATUS_TIME_CONTO_ALLA_ROVESCIA -= 1
        Label_Mon_Next_Start.Text = SEZ_TIME.SHOW_COUNTDOWN()
    End Sub

    Private Sub Timer_Cronometro_Tick(sender As Object, e As EventArgs) Handles Timer_Cronometro.Tick
        STATUS_TIME_CRONOSECONDI += 1
        MONITOR_Time_Passed = New TimeSpan(0, 0, STATUS_TIME_CRONOSECONDI).ToString
        Label_Mon_Time_Passed.Text = MONITOR_Time_Passed
    End Sub

    ''' <summary>
    ''' The bytes handled since the last tick, per second, and their average. SET_START zeroes
    ''' STATUS_SPEED_AVG: a new job starts a new average. The runner restarts its byte count and
    ''' STATUS_Byte_Elab_TEMP from 0 at each cycle; a drop counts as no speed.
    ''' </summary>
    Private Sub Timer_SpeedCalc_Tick(sender As Object, e As EventArgs) Handles Timer_SpeedCalc.Tick
        If STATUS_SPEED_AVG = 0 Then STATUS_SPEED_SUM = 0 : STATUS_SPEED_CNT = 0
        STATUS_SPEED_Calc = Math.Max(0, STATUS_Byte_Elab_CORRENTI - STATUS_Byte_Elab_TEMP) * 1000 / Timer_SpeedCalc.Interval
        STATUS_Byte_Elab_TEMP = STATUS_Byte_Elab_CORRENTI
        STATUS_SPEED_Elaborazione = STATUS_SPEED_Calc
        STATUS_SPEED_SUM += STATUS_SPEED_Calc
        STATUS_SPEED_CNT += 1
        STATUS_SPEED_AVG = STATUS_SPEED_SUM / STATUS_SPEED_CNT
        MONITOR_Speed = BYTE_Converter(STATUS_SPEED_Elaborazione, 2) & "/s"
        Label_Mon_Speed.Text = MONITOR_Speed
        Label_Mon_Average_Speed.Text = BYTE_Converter(STATUS_SPEED_AVG, 2) & "/s"
    End Sub

    ''' <summary>
    ''' ImageList_LED: 0 red, 1 green, 3 yellow, 8 grey (off).
    ''' </summary>
    Private Sub Timer_LED_Checking_Tick(sender As Object, e As EventArgs) Handles Timer_LED_Checking.Tick
        If STATUS_is_CHECKING And Label_LED_Checking.ImageIndex <> 3 Then Label_LED_Checking.ImageIndex = 3 Else Label_LED_Checking.ImageIndex = 8
    End Sub

    ''' <summary>
    ''' ERROR_CHECKING switches this timer on when the check-up finds errors and off when it passes.
    ''' </summary>
    Private Sub Timer_LED_Error_Tick(sender As Object, e As EventArgs) Handles Timer_LED_Error.Tick
        If Label_LED_Error.ImageIndex <> 0 Then Label_LED_Error.ImageIndex = 0 Else Label_LED_Error.ImageIndex = 8
    End Sub

    ''' <summary>
    ''' Each SEZ_LOG.WRITE switches this timer on: one tick lights the LED, the next puts it out and
    ''' stops the timer.
    ''' </summary>
    Private Sub Timer_LED_LOG_Tick(sender As Object, e As EventArgs) Handles Timer_LED_LOG.Tick
        If Label_LED_Log.ImageIndex <> 1 Then
            Label_LED_Log.ImageIndex = 1
        Else
            Label_LED_Log.ImageIndex = 8
            Timer_LED_LOG.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The monitor LED blinks while a job runs; the counter and stopwatch LEDs show whether their
    ''' timers run; the error LED is out while its timer is off.
    ''' </summary>
    Private Sub Status_Timer_Flash_Tick(sender As Object, e As EventArgs) Handles Status_Timer_Flash.Tick
        If STATUS_JOB_is_STARTED And Label_Timer_Status.ImageIndex = 1 Then Label_Timer_Status.ImageIndex = 8 Else Label_Timer_Status.ImageIndex = 1
        If Timer_ContoAllaRovescia.Enabled Then Label_Timer_Counter.ImageIndex = 1 Else Label_Timer_Counter.ImageIndex = 8
        If Timer_Cronometro.Enabled Then Label_Timer_Stopwatch.ImageIndex = 1 Else Label_Timer_Stopwatch.ImageIndex = 8
        If Not Timer_LED_Error.Enabled Then Label_LED_Error.ImageIndex = 8
    End Sub
#End Region

#Region "TRAY AND MINI MONITOR"
    Private Sub PutiInTraybarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PutiInTraybarToolStripMenuItem.Click, ToolStripMenuItem2.Click
        PUT_IN_TRAYBAR()
    End Sub

    Private Sub Button_HIDE_Click(sender As Object, e As EventArgs) Handles Button_HIDE.Click
        Hide()
        MiniMonitorForm.Show()
    End Sub

    ''' <summary>
    ''' The tray menu's first item brings the window back, as the mini monitor's Main button does.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        WindowState = FormWindowState.Normal
        ShowInTaskbar = True
        Visible = True
        Show()
    End Sub
#End Region

#Region "LANGUAGES AND OPTIONS"
    ''' <summary>
    ''' The items in the order of every message table: EN IT FR DE ES PT RU = 0 … 6. The choice is
    ''' kept in mvbt.opz by SEZ_OPZ.SAVE (Apply and save, or the exit).
    ''' </summary>
    Private Sub Lingua_Click(sender As Object, e As EventArgs) Handles EnglishToolStripMenuItem.Click, ItalianoToolStripMenuItem.Click, FrançaisToolStripMenuItem.Click, DeutschToolStripMenuItem.Click, EspañolToolStripMenuItem.Click, PortuguêsToolStripMenuItem.Click, РусскийToolStripMenuItem.Click
        OPZ_Linguaggio = Array.IndexOf({EnglishToolStripMenuItem, ItalianoToolStripMenuItem, FrançaisToolStripMenuItem, DeutschToolStripMenuItem, EspañolToolStripMenuItem, PortuguêsToolStripMenuItem, РусскийToolStripMenuItem}, sender)
        SEZ_LOG.WRITE(SEZ_OPZ.SELECT_LANGUAGE())
        TRADUCI_TUTTO()
    End Sub

    ''' <summary>
    ''' Flips a 0/1 option, checks its menu item as SEZ_OPZ.LOAD does (only 1 checks it) and logs it.
    ''' </summary>
    Private Function OPZ_TOGGLE(Valore As Byte, Voce As ToolStripMenuItem) As Byte
        If Valore = 1 Then Valore = 0 Else Valore = 1
        Voce.Checked = (Valore = 1)
        SEZ_LOG.WRITE(Voce.Text & " -> " & Voce.Checked.ToString)
        Return Valore
    End Function

    Private Sub AvviaConWindowsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AvviaConWindowsToolStripMenuItem.Click
        OPZ_AutoStart = OPZ_TOGGLE(OPZ_AutoStart, AvviaConWindowsToolStripMenuItem)
        If OPZ_AutoStart = 1 Then REG_EXE_ADDSTART(Application.ProductName, Application.ExecutablePath) Else REG_EXE_REMOVESTART(Application.ProductName)
    End Sub

    Private Sub AvviaInTrayBarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AvviaInTrayBarToolStripMenuItem.Click
        OPZ_AutoTray = OPZ_TOGGLE(OPZ_AutoTray, AvviaInTrayBarToolStripMenuItem)
    End Sub

    Private Sub AltaVisibilitàToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AltaVisibilitàToolStripMenuItem.Click
        OPZ_AltaVisibilita = OPZ_TOGGLE(OPZ_AltaVisibilita, AltaVisibilitàToolStripMenuItem)
        SEZ_OPZ.HIGH_VIEW(OPZ_AltaVisibilita)
    End Sub

    Private Sub CheckUpdateShowToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CheckUpdateShowToolStripMenuItem.Click
        OPZ_CheckUpdate = OPZ_TOGGLE(OPZ_CheckUpdate, CheckUpdateShowToolStripMenuItem)
    End Sub

    Private Sub AutoKILL_ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AutoKILL_ToolStripMenuItem.Click
        OPZ_Log_AutoKill = OPZ_TOGGLE(OPZ_Log_AutoKill, AutoKILL_ToolStripMenuItem)
    End Sub

    ''' <summary>
    ''' Default options on Yes to the question, then applied to the window by LOAD; start with the
    ''' system off removes its registry value.
    ''' </summary>
    Private Sub ResetToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ResetToolStripMenuItem1.Click
        If Not SEZ_OPZ.DEFAULT_VALUE() Then Return
        SEZ_OPZ.LOAD()
        If OPZ_AutoStart = 0 Then REG_EXE_REMOVESTART(Application.ProductName)
    End Sub

    Private Sub ApplicaESalvaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ApplicaESalvaToolStripMenuItem.Click
        SEZ_OPZ.SAVE()
    End Sub

    Private Sub MostraOPZToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MostraOPZToolStripMenuItem.Click
        SEZ_OPZ.SHOW()
    End Sub

    Private Sub ResetToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ResetToolStripMenuItem.Click
        FULL_RESET()
    End Sub
#End Region

#Region "LOG PANEL"
    Private Sub ToolStripButtonVisualizza_Click(sender As Object, e As EventArgs) Handles ToolStripButtonVisualizza.Click
        SEZ_FOLD.OPEN(Log_Path)
    End Sub

    ''' <summary>
    ''' Deletes the log file; the next line written creates it again. A click on the size figure
    ''' reads the file's size again.
    ''' </summary>
    Private Sub ToolStripButtonElimina_Click(sender As Object, e As EventArgs) Handles ToolStripButtonElimina.Click, Label25.Click
        If sender Is ToolStripButtonElimina And IO.File.Exists(Log_Path) Then Kill(Log_Path)
        If IO.File.Exists(Log_Path) Then STATUS_LOG_FileLen = FileLen(Log_Path) Else STATUS_LOG_FileLen = 0
        Label25.Text = BYTE_Converter(STATUS_LOG_FileLen, 2)
    End Sub

    ''' <summary>
    ''' Clears the window only, not the log file.
    ''' </summary>
    Private Sub ToolStripButton_CleanR_Click(sender As Object, e As EventArgs) Handles ToolStripButton_CleanR.Click
        RegistroListBox.Items.Clear()
        Global_Rows_Counter = 0
        Label27.Text = Global_Rows_Counter.ToString
    End Sub

    ''' <summary>
    ''' Classic style: black background, green ink.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked Then
            OPZ_ClassicLOG = 1
            RegistroListBox.BackColor = Color.Black
            RegistroListBox.ForeColor = Color.Lime
        Else
            OPZ_ClassicLOG = 0
            RegistroListBox.BackColor = Color.FromKnownColor(KnownColor.Window)
            RegistroListBox.ForeColor = Color.FromKnownColor(KnownColor.WindowText)
        End If
    End Sub

    ''' <summary>
    ''' Larger font: 10 pt instead of 8 pt.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Checked Then OPZ_DoubleFontLOG = 1 Else OPZ_DoubleFontLOG = 0
        RegistroListBox.Font = New Font(RegistroListBox.Font.FontFamily, If(CheckBox5.Checked, 10, 8))
    End Sub
#End Region

#Region "EXPANSIONS, LICENCE, ABOUT"
    ''' <summary>
    ''' The main window stays locked while the window is open; its own Closing unlocks it
    ''' (ALL_PANEL_OnOFF). A closed window is a new instance at its next opening: its texts are
    ''' written again.
    ''' </summary>
    Private Sub APRI_FINESTRA(Finestra As Form)
        TRADUCI_SEZ_POTENZIAMENTI()
        ALL_PANEL_OnOFF(False)
        Finestra.TopMost = True
        Finestra.Show()
    End Sub

    Private Sub AcquistaPotenziamentiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AcquistaPotenziamentiToolStripMenuItem.Click, SbloccaLingueToolStripMenuItem.Click, SbloccaAutoKillLOGToolStripMenuItem.Click
        APRI_FINESTRA(ImprovementsForm)
    End Sub

    Private Sub InserisciCodiciDiSbloccoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InserisciCodiciDiSbloccoToolStripMenuItem.Click, ToolStripButton_UnLock.Click
        APRI_FINESTRA(UnlockForm)
    End Sub

    Private Sub LicenzaDusoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LicenzaDusoToolStripMenuItem.Click
        SEZ_LIC.SHOW_LICENCE(OPZ_Linguaggio, True)
    End Sub

    ''' <summary>
    ''' Modal, so the window comes back however the box is closed (its close box does not unlock).
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.ShowDialog()
    End Sub
#End Region

#Region "WEB PAGES"
    ' The addresses are application settings (My Project\Settings.settings), set in the .exe.config.
    Private Sub PaginaWebToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PaginaWebToolStripMenuItem.Click
        SEZ_FOLD.OPEN(My.Settings.PaginaWeb)
    End Sub

    Private Sub FacebookToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FacebookToolStripMenuItem.Click
        SEZ_FOLD.OPEN(My.Settings.Facebook)
    End Sub

    Private Sub FreeIconToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FreeIconToolStripMenuItem.Click
        SEZ_FOLD.OPEN(My.Settings.FreeIcon)
    End Sub

    Private Sub AggiornamentiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AggiornamentiToolStripMenuItem.Click
        SEZ_FOLD.OPEN(My.Settings.Aggiornamenti)
    End Sub

    Private Sub MiniGuidaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MiniGuidaToolStripMenuItem.Click
        SEZ_FOLD.OPEN(My.Settings.MiniGuida)
    End Sub
#End Region

#Region "THE JOB'S SECTIONS"
    ''' <summary>
    ''' After each change: each section enables what its mode uses, SET_VAR copies the window into
    ''' the JOB_* variables, and Label_Mon_Next_Start previews the next start.
    ''' </summary>
    Private Sub JOB_AGGIORNA()
        Panel1.Enabled = RadioButton_COMMON.Checked
        Panel2.Enabled = RadioButton_CUSTOM.Checked
        NumericUpDown_INF.Enabled = RadioButton_INF.Checked Or RadioButton_TRA.Checked
        ComboBox_INF.Enabled = NumericUpDown_INF.Enabled
        NumericUpDown_SUP.Enabled = RadioButton_SUP.Checked Or RadioButton_TRA.Checked
        ComboBox_SUP.Enabled = NumericUpDown_SUP.Enabled
        Panel3.Enabled = RadioButton_ESEGUI.Checked
        Panel5.Enabled = RadioButton_TMODE.Checked
        Panel4.Enabled = RadioButton_DMODE.Checked
        DateTimePicker_DATA.Enabled = Data_RadioButton.Checked
        SEZ_JOB.SET_VAR(False, "")
        Label_Mon_Next_Start.Text = SEZ_TIME.SHOW_CALCULATION()
        ' The time converter: the interval of minutes, hours or days as D:HH:MM:SS.
        Label11.Text = TimeSpan.FromMinutes(NumericUpDown_TEMPO.Value * If(HH_RadioButton.Checked, 60, If(GG_RadioButton.Checked, 1440, 1))).ToString("d\:hh\:mm\:ss")
    End Sub

    ''' <summary>
    ''' Loads a job file ("" = the default job) into the window and names it on ToolStripLabel_JOB.
    ''' </summary>
    Private Sub JOB_CARICA(Percorso As String)
        If SEZ_JOB.LOAD(Percorso) Then JOB_NOME(Percorso)
        JOB_AGGIORNA()
    End Sub

    Private Sub JOB_NOME(Percorso As String)
        If Percorso = "" Then Percorso = Default_Path_JOB
        ' Default_Path_JOB is joined with "", the dialogs give "/" paths here: both name the file.
        ToolStripLabel_JOB.Text = IO.Path.GetFileName(Percorso.Replace("\", "/"))
    End Sub

    ''' <summary>
    ''' The user's clicks on the modes (extensions ALL/CUS, size, command, time) and the time values.
    ''' The other values reach the job through SET_VAR, which ERROR_CHECKING runs before each run.
    ''' </summary>
    Private Sub Sezioni_Changed(sender As Object, e As EventArgs) Handles RadioButton_ALL_file.Click, RadioButton_CUSTOM.Click,
            RadioButton_ALL_dim.Click, RadioButton_SUP.Click, RadioButton_INF.Click, RadioButton_TRA.Click,
            RadioButton_COPIA.Click, RadioButton_TAGLIA.Click, RadioButton_CESTINA.Click, RadioButton_ELIMINA.Click, RadioButton_ESEGUI.Click,
            RadioButton_TMODE.Click, RadioButton_DMODE.Click, MM_RadioButton.Click, HH_RadioButton.Click, GG_RadioButton.Click, NumericUpDown_TEMPO.Click,
            All_Days_RadioButton.Click, Data_RadioButton.Click, DateTimePicker_ORARIO.Click, DateTimePicker_DATA.Click, CheckBox_JOB_AUTO.Click
        JOB_AGGIORNA()
    End Sub

    ''' <summary>
    ''' A time value typed or changed with the arrows raises no Click: this updates the next start
    ''' and the converter. InitializeComponent's values raise it too, before the window has a
    ''' handle, and so does SEZ_JOB.LOAD: JOB_CARICA runs JOB_AGGIORNA once the job is in.
    ''' </summary>
    Private Sub Tempi_Changed(sender As Object, e As EventArgs) Handles NumericUpDown_TEMPO.ValueChanged, DateTimePicker_ORARIO.ValueChanged, DateTimePicker_DATA.ValueChanged
        If IsHandleCreated And Not STATUS_JOB_is_LOADING Then JOB_AGGIORNA()
    End Sub

    ''' <summary>
    ''' The common groups: the list in TextBox_EXTs is rebuilt from the checked boxes, also when the
    ''' common mode is chosen.
    ''' </summary>
    Private Sub Gruppi_Changed(sender As Object, e As EventArgs) Handles RadioButton_COMMON.Click, SF_audio.Click, SF_video.Click, SF_immagini.Click,
            SF_documenti.Click, SF_compressi.Click, SF_temp.Click, SF_backup.Click, SF_exe_sys.Click, SF_cd_dvd.Click, SF_frequenti.Click
        If RadioButton_COMMON.Checked Then SEZ_FILE.EXTS_CUSTOM_SAVE()
        JOB_AGGIORNA()
    End Sub
#End Region

#Region "FOLDERS"
    Private Sub Cartelle_Click(sender As Object, e As EventArgs) Handles ToolStripButton_ADD.Click, ToolStripButton_REMOVE.Click, ToolStripButton_RemALL.Click, ToolStripButton13.Click
        If sender Is ToolStripButton_ADD Then
            SEZ_FOLD.ADD_SOURCE()
        ElseIf sender Is ToolStripButton_REMOVE Then
            SEZ_FOLD.REMOVE_SOURCE()
        ElseIf sender Is ToolStripButton_RemALL Then
            SEZ_FOLD.REMOVE_ALL()
        Else
            SEZ_FOLD.SET_DESTINATION()
        End If
        JOB_AGGIORNA()
    End Sub

    Private Sub ToolStripButton_OPEN_Click(sender As Object, e As EventArgs) Handles ToolStripButton_OPEN.Click, ListBox_Folders.DoubleClick
        SEZ_FOLD.OPEN(ListBox_Folders.SelectedItem)
    End Sub

    Private Sub ToolStripButton14_Click(sender As Object, e As EventArgs) Handles ToolStripButton14.Click, Cartella_Dest_Label.Click
        SEZ_FOLD.OPEN(Cartella_Dest_Label.Text)
    End Sub
#End Region

#Region "EXTENSIONS: THE CUSTOM LIST"
    Private Sub ToolStripButton_load_EXT_Click(sender As Object, e As EventArgs) Handles ToolStripButton_load_EXT.Click
        Dim st As New StackTrace
        Try
            FileOpen(160, Est_Pers_Path, OpenMode.Input)
            TextBox_EXTs.Text = LineInput(160)
        Catch ex As Exception
            MSGBOX_SHOW_ERROR(ex, "{" & Replace(st.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & st.GetFrame(0).GetMethod.Name & "}", Err.Number, True)
        End Try
        FileClose(160)
    End Sub

    Private Sub ToolStripButton_save_EXT_Click(sender As Object, e As EventArgs) Handles ToolStripButton_save_EXT.Click
        Dim st As New StackTrace
        Try
            FileOpen(160, Est_Pers_Path, OpenMode.Output)
            PrintLine(160, TextBox_EXTs.Text)
        Catch ex As Exception
            MSGBOX_SHOW_ERROR(ex, "{" & Replace(st.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & st.GetFrame(0).GetMethod.Name & "}", Err.Number, True)
        End Try
        FileClose(160)
    End Sub

    Private Sub ToolStripButton_clean_EXT_Click(sender As Object, e As EventArgs) Handles ToolStripButton_clean_EXT.Click
        TextBox_EXTs.Clear()
    End Sub
#End Region

#Region "COMMAND: THE PROGRAM TO RUN"
    Private Sub ToolStripButton_LOAD_Click(sender As Object, e As EventArgs) Handles ToolStripButton_LOAD.Click
        OpenFileDialog1.Filter = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Label_EXE.Text = OpenFileDialog1.FileName
            JOB_AGGIORNA()
        End If
    End Sub

    Private Sub ToolStripButton_TRY_Click(sender As Object, e As EventArgs) Handles ToolStripButton_TRY.Click
        SEZ_FILE.FILE_EXECUTE(Label_EXE.Text)
    End Sub

    ''' <summary>
    ''' "Default": Notepad in the system folder.
    ''' </summary>
    Private Sub ToolStripButton_RESET_Click(sender As Object, e As EventArgs) Handles ToolStripButton_RESET.Click
        Label_EXE.Text = Environment.GetFolderPath(Environment.SpecialFolder.System) & "\notepad.exe"
        JOB_AGGIORNA()
    End Sub

    Private Sub ToolStripButton_SHOW_Click(sender As Object, e As EventArgs) Handles ToolStripButton_SHOW.Click
        ' With no program chosen, OPEN reports the empty path.
        SEZ_FOLD.OPEN(If(Label_EXE.Text = "", "", IO.Path.GetDirectoryName(Label_EXE.Text)))
    End Sub
#End Region

#Region "CHECK-UP AND DASHBOARD"
    ''' <summary>
    ''' With "File list" checked the check-up also writes every file of the sources in the log.
    ''' </summary>
    Private Sub Button_CHECK_Click(sender As Object, e As EventArgs) Handles Button_CHECK.Click
        SET_CHECK()
        If CheckBox_FileList.Checked Then LISTA_FILE()
    End Sub

    ''' <summary>
    ''' "Verbose check", kept in mvbt.opz by SEZ_OPZ.SAVE.
    ''' </summary>
    Private Sub CheckBox_VERBOSE_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_VERBOSE.CheckedChanged
        If CheckBox_VERBOSE.Checked Then OPZ_CheckVerboso = 1 Else OPZ_CheckVerboso = 0
    End Sub

    ''' <summary>
    ''' The log bar's "File list", and the check-up's box as soon as it is ticked.
    ''' </summary>
    Private Sub ToolStripButton_FileList_Click(sender As Object, e As EventArgs) Handles ToolStripButton_FileList.Click, CheckBox_FileList.Click
        If sender IsNot CheckBox_FileList Or CheckBox_FileList.Checked Then LISTA_FILE()
    End Sub

    ''' <summary>
    ''' LISTAFILE of each source folder into the log window; a folder it cannot read is reported
    ''' in the log.
    ''' </summary>
    Private Sub LISTA_FILE()
        STATUS_N_File_Origine = 0
        For Each Cartella As String In ListBox_Folders.Items
            Try
                LISTAFILE(Cartella)
            Catch ex As Exception
                SEZ_LOG.WRITE(ex.Message)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' SHOW_FILE_LIST's silent check-up leaves the window as for a running job: it is given back
    ''' as SET_CHECK leaves it.
    ''' </summary>
    Private Sub ToolStripButton_Show_curr_Click(sender As Object, e As EventArgs) Handles ToolStripButton_Show_curr.Click
        SEZ_FILE.SHOW_FILE_LIST()
        JOB_STARTED_PANEL_ACTIVED(True, True, False, False, False)
    End Sub

    Private Sub Button_START_Click(sender As Object, e As EventArgs) Handles Button_START.Click
        SET_START()
    End Sub

    Private Sub Button_PAUSA_Click(sender As Object, e As EventArgs) Handles Button_PAUSA.Click
        SET_PAUSE()
    End Sub

    Private Sub Button_STOP_Click(sender As Object, e As EventArgs) Handles Button_STOP.Click
        SET_STOP()
    End Sub
#End Region

#Region "JOB FILES"
    Private Sub Job_Apri_Click(sender As Object, e As EventArgs) Handles ToolStripButton_LOADj.Click, ToolStripButton_OpenJobCust.Click
        Dim Percorso As String = ""
        If sender Is ToolStripButton_OpenJobCust Then
            OpenFileDialog1.Filter = "MoveBOT JOB (*.mjfd)|*.mjfd"
            If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
            Percorso = OpenFileDialog1.FileName
        End If
        JOB_CARICA(Percorso)
    End Sub

    Private Sub Job_Salva_Click(sender As Object, e As EventArgs) Handles ToolStripButton_SAVEj.Click, ToolStripButton_SaveJobCust.Click
        Dim Percorso As String = ""
        If sender Is ToolStripButton_SaveJobCust Then
            SaveFileDialog1.Filter = "MoveBOT JOB (*.mjfd)|*.mjfd"
            SaveFileDialog1.DefaultExt = "mjfd"
            If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
            Percorso = SaveFileDialog1.FileName
        End If
        JOB_AGGIORNA()
        If SEZ_JOB.SAVE(Percorso) Then JOB_NOME(Percorso)
    End Sub

    ''' <summary>
    ''' DEFAULT_VALUE asks first and refreshes no window: on Yes the saved default job is loaded.
    ''' </summary>
    Private Sub ToolStripButton_RESETj_Click(sender As Object, e As EventArgs) Handles ToolStripButton_RESETj.Click
        If SEZ_JOB.DEFAULT_VALUE(True) Then JOB_CARICA("")
    End Sub
#End Region

    ''' <summary>
    ''' The lock marks beside the sections: how to activate or enhance the tools.
    ''' </summary>
    Private Sub PictureBox_Enable_Click(sender As Object, e As EventArgs) Handles PictureBox_EnableFolders.Click, PictureBox_EnableCommand.Click, PictureBox_EnableEXT.Click,
            PictureBox_EnableDIM.Click, PictureBox_EnableTimer.Click, PictureBox_EnableSniffer.Click
        APRI_FINESTRA(ImprovementsForm)
    End Sub

End Class
