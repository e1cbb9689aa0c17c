Partial Public Class Main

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
    End Sub

    ''' <summary>
    ''' Loads a job file ("" = the default job) into the window and names it on ToolStripLabel_JOB.
    ''' </summary>
    Private Sub JOB_CARICA(Percorso As String)
        SEZ_JOB.LOAD(Percorso)
        JOB_NOME(Percorso)
        JOB_AGGIORNA()
    End Sub

    Private Sub JOB_NOME(Percorso As String)
        If Percorso = "" Then Percorso = Default_Path_JOB
        ToolStripLabel_JOB.Text = IO.Path.GetFileName(Percorso.Replace("\", "/"))
    End Sub

    ''' <summary>
    ''' The modes (extensions ALL/COM/CUS, size, command, time) and every value of the sections.
    ''' InitializeComponent's own values fire these handlers too, before the default instance Main,
    ''' which the routines use, exists: those calls change nothing.
    ''' </summary>
    Private Sub Sezioni_Changed(sender As Object, e As EventArgs) Handles RadioButton_ALL_file.CheckedChanged, RadioButton_CUSTOM.CheckedChanged, TextBox_EXTs.TextChanged,
            RadioButton_ALL_dim.CheckedChanged, RadioButton_SUP.CheckedChanged, RadioButton_INF.CheckedChanged, RadioButton_TRA.CheckedChanged,
            NumericUpDown_INF.ValueChanged, NumericUpDown_SUP.ValueChanged, ComboBox_INF.SelectedIndexChanged, ComboBox_SUP.SelectedIndexChanged,
            RadioButton_COPIA.CheckedChanged, RadioButton_TAGLIA.CheckedChanged, RadioButton_CESTINA.CheckedChanged, RadioButton_ELIMINA.CheckedChanged, RadioButton_ESEGUI.CheckedChanged, CheckBox_OVERWRITE.CheckedChanged,
            RadioButton_TMODE.CheckedChanged, RadioButton_DMODE.CheckedChanged, MM_RadioButton.CheckedChanged, HH_RadioButton.CheckedChanged, GG_RadioButton.CheckedChanged, NumericUpDown_TEMPO.ValueChanged,
            All_Days_RadioButton.CheckedChanged, Data_RadioButton.CheckedChanged, DateTimePicker_ORARIO.ValueChanged, DateTimePicker_DATA.ValueChanged, CheckBox_Instant_Command.CheckedChanged,
            CheckBox_SNIFFER.CheckedChanged, CheckBox_JOB_AUTO.CheckedChanged
        If My.MyProject.Forms.m_Main IsNot Me Then Exit Sub
        JOB_AGGIORNA()
    End Sub

    ''' <summary>
    ''' The common groups: the list in TextBox_EXTs is rebuilt from the checked boxes, also when the
    ''' common mode is chosen.
    ''' </summary>
    Private Sub Gruppi_Changed(sender As Object, e As EventArgs) Handles RadioButton_COMMON.CheckedChanged, SF_audio.CheckedChanged, SF_video.CheckedChanged, SF_immagini.CheckedChanged,
            SF_documenti.CheckedChanged, SF_compressi.CheckedChanged, SF_temp.CheckedChanged, SF_backup.CheckedChanged, SF_exe_sys.CheckedChanged, SF_cd_dvd.CheckedChanged, SF_frequenti.CheckedChanged
        If My.MyProject.Forms.m_Main IsNot Me Then Exit Sub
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

    Private Sub ToolStripButton14_Click(sender As Object, e As EventArgs) Handles ToolStripButton14.Click, Cartella_Dest_Label.DoubleClick
        SEZ_FOLD.OPEN(Cartella_Dest_Label.Text)
    End Sub
#End Region

#Region "EXTENSIONS: THE CUSTOM LIST"
    Private Sub ToolStripButton_load_EXT_Click(sender As Object, e As EventArgs) Handles ToolStripButton_load_EXT.Click
        Dim st As New StackTrace
        Dim n As Integer = FreeFile()
        Try
            FileOpen(n, Est_Pers_Path, OpenMode.Input)
            TextBox_EXTs.Text = LineInput(n)
        Catch ex As Exception
            MSGBOX_SHOW_ERROR(ex, "{" & Replace(st.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & st.GetFrame(0).GetMethod.Name.ToString & "}", Err.Number, True)
        End Try
        FileClose(n)
    End Sub

    Private Sub ToolStripButton_save_EXT_Click(sender As Object, e As EventArgs) Handles ToolStripButton_save_EXT.Click
        Dim st As New StackTrace
        Dim n As Integer = FreeFile()
        Try
            FileOpen(n, Est_Pers_Path, OpenMode.Output)
            PrintLine(n, TextBox_EXTs.Text)
        Catch ex As Exception
            MSGBOX_SHOW_ERROR(ex, "{" & Replace(st.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & st.GetFrame(0).GetMethod.Name.ToString & "}", Err.Number, True)
        End Try
        FileClose(n)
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

    Private Sub ToolStripButton_SHOW_Click(sender As Object, e As EventArgs) Handles ToolStripButton_SHOW.Click
        SEZ_FOLD.OPEN(IO.Path.GetDirectoryName(Label_EXE.Text))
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

    Private Sub ToolStripButton_FileList_Click(sender As Object, e As EventArgs) Handles ToolStripButton_FileList.Click
        LISTA_FILE()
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

    Private Sub ToolStripButton_Show_curr_Click(sender As Object, e As EventArgs) Handles ToolStripButton_Show_curr.Click
        SEZ_FILE.SHOW_FILE_LIST()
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
        SEZ_JOB.SAVE(Percorso)
        JOB_NOME(Percorso)
    End Sub

    ''' <summary>
    ''' DEFAULT_VALUE asks first and refreshes no window. On Yes it sets the folder count to "0" and
    ''' saves the default job, which is then loaded; on No the count stays "" and the window stays.
    ''' </summary>
    Private Sub ToolStripButton_RESETj_Click(sender As Object, e As EventArgs) Handles ToolStripButton_RESETj.Click
        JOB_Num_Cartelle_di_Origine = ""
        SEZ_JOB.DEFAULT_VALUE(True)
        If JOB_Num_Cartelle_di_Origine = "" Then JOB_AGGIORNA() Else JOB_CARICA("")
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
