Public Class SEZ_JOB

    ''' <summary>
    ''' CAMBIO DI VARIABILI: copies the window into the JOB_* variables. The source folders keep the
    ''' order of ListBox_Folders and the array holds exactly its items, as ERROR_CHECKING needs. Size
    ''' units are stored as the combo box index, the codes SCANNING reads. With Verboso the values are
    ''' written to the log, under name when one is given.
    ''' </summary>
    Public Shared Sub SET_VAR(Verboso As Boolean, name As String)
        Dim stack As New System.Diagnostics.StackTrace
        Dim routine As String = "{" & Replace(stack.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & stack.GetFrame(0).GetMethod.Name & "}"
        If Verboso Then SEZ_LOG.SUBROUTINE(routine)

        With Main
            JOB_Num_Cartelle_di_Origine = .ListBox_Folders.Items.Count.ToString
            ReDim JOB_Cartelle_di_Origine(.ListBox_Folders.Items.Count - 1)
            For i As Integer = 0 To .ListBox_Folders.Items.Count - 1
                JOB_Cartelle_di_Origine(i) = .ListBox_Folders.Items(i).ToString
            Next
            JOB_Cartella_di_Destinazione = .Cartella_Dest_Label.Text

            ' SCANNING filters by the list whatever the mode, so "all files" must give "*.*".
            If .RadioButton_COMMON.Checked Then
                JOB_Modalita_Estensioni = "COM"
            ElseIf .RadioButton_CUSTOM.Checked Then
                JOB_Modalita_Estensioni = "CUS"
            Else
                JOB_Modalita_Estensioni = "ALL"
            End If
            If JOB_Modalita_Estensioni = "ALL" Then JOB_Estensioni_Personalizzate = "*.*" Else JOB_Estensioni_Personalizzate = .TextBox_EXTs.Text

            If .RadioButton_SUP.Checked Then
                JOB_Modalita_Dimensioni = "SUP"
            ElseIf .RadioButton_INF.Checked Then
                JOB_Modalita_Dimensioni = "INF"
            ElseIf .RadioButton_TRA.Checked Then
                JOB_Modalita_Dimensioni = "TRA"
            Else
                JOB_Modalita_Dimensioni = "ALL"
            End If
            JOB_Dimensioni_INF = .NumericUpDown_INF.Value.ToString
            JOB_Dimensioni_INF_Unita_di_Misura = CStr(.ComboBox_INF.SelectedIndex)
            JOB_Dimensioni_SUP = .NumericUpDown_SUP.Value.ToString
            JOB_Dimensioni_SUP_Unita_di_Misura = CStr(.ComboBox_SUP.SelectedIndex)

            If .RadioButton_TAGLIA.Checked Then
                JOB_Comando_Da_Eseguire = "MOV"
            ElseIf .RadioButton_CESTINA.Checked Then
                JOB_Comando_Da_Eseguire = "CES"
            ElseIf .RadioButton_ELIMINA.Checked Then
                JOB_Comando_Da_Eseguire = "ELI"
            ElseIf .RadioButton_ESEGUI.Checked Then
                JOB_Comando_Da_Eseguire = "ESE"
            Else
                JOB_Comando_Da_Eseguire = "COP"
            End If
            JOB_File_Da_Eseguire = .Label_EXE.Text

            If .RadioButton_DMODE.Checked Then JOB_Timer_Modalita = "DMODE" Else JOB_Timer_Modalita = "TMODE"
            If .Data_RadioButton.Checked Then JOB_Timer_Sub_DMOde = "DATA" Else JOB_Timer_Sub_DMOde = "ALL"
            ' The sortable form "s" (2020-05-31T14:30:00) reads back the same in every culture.
            JOB_Timer_Orario = .DateTimePicker_ORARIO.Value.ToString("s")
            JOB_Timer_Data = .DateTimePicker_DATA.Value.ToString("s")
            JOB_Timer_Quantita_di_Tempo = .NumericUpDown_TEMPO.Value.ToString
            If .HH_RadioButton.Checked Then
                JOB_Timer_Unita_di_Misura_Tempo = "HH"
            ElseIf .GG_RadioButton.Checked Then
                JOB_Timer_Unita_di_Misura_Tempo = "GG"
            Else
                JOB_Timer_Unita_di_Misura_Tempo = "MM"
            End If

            If .CheckBox_SNIFFER.Checked Then JOB_Sniffer = "ON" Else JOB_Sniffer = "OFF"
            If .CheckBox_Instant_Command.Checked Then JOB_Istantaneo = "ON" Else JOB_Istantaneo = "OFF"
            ' THE_RUNNER reads the overwrite rule from OPZ_Sovrascrittura.
            If .CheckBox_OVERWRITE.Checked Then JOB_OverWrite = "ON" : OPZ_Sovrascrittura = 1 Else JOB_OverWrite = "OFF" : OPZ_Sovrascrittura = 0
            If .CheckBox_JOB_AUTO.Checked Then JOB_AutoStart = "ON" Else JOB_AutoStart = "OFF"
        End With

        If Verboso Then
            SEZ_LOG.LINE("━"c, 60, 0)
            If name <> "" Then SEZ_LOG.WRITE(name)
            SEZ_LOG.WRITE("<JOB_Num_Cartelle_di_Origine      > :" & JOB_Num_Cartelle_di_Origine)
            For Each Cartella As String In JOB_Cartelle_di_Origine
                SEZ_LOG.WRITE("<JOB_Cartelle_di_Origine          > :" & Cartella)
            Next
            SEZ_LOG.WRITE("<JOB_Cartella_di_Destinazione     > :" & JOB_Cartella_di_Destinazione)
            SEZ_LOG.WRITE("<JOB_Modalita_Estensioni          > :" & JOB_Modalita_Estensioni)
            SEZ_LOG.WRITE("<JOB_Estensioni_Personalizzate    > :" & JOB_Estensioni_Personalizzate)
            SEZ_LOG.WRITE("<JOB_Custom_Stringa               > :" & JOB_Custom_Stringa)
            SEZ_LOG.WRITE("<JOB_Modalita_Dimensioni          > :" & JOB_Modalita_Dimensioni)
            SEZ_LOG.WRITE("<JOB_Dimensioni_INF               > :" & JOB_Dimensioni_INF & " (" & JOB_Dimensioni_INF_Unita_di_Misura & ")")
            SEZ_LOG.WRITE("<JOB_Dimensioni_SUP               > :" & JOB_Dimensioni_SUP & " (" & JOB_Dimensioni_SUP_Unita_di_Misura & ")")
            SEZ_LOG.WRITE("<JOB_Comando_Da_Eseguire          > :" & JOB_Comando_Da_Eseguire)
            SEZ_LOG.WRITE("<JOB_File_Da_Eseguire             > :" & JOB_File_Da_Eseguire)
            SEZ_LOG.WRITE("<JOB_Timer_Modalita               > :" & JOB_Timer_Modalita & " " & JOB_Timer_Sub_DMOde)
            SEZ_LOG.WRITE("<JOB_Timer_Orario                 > :" & JOB_Timer_Orario)
            SEZ_LOG.WRITE("<JOB_Timer_Data                   > :" & JOB_Timer_Data)
            SEZ_LOG.WRITE("<JOB_Timer_Quantita_di_Tempo      > :" & JOB_Timer_Quantita_di_Tempo & " " & JOB_Timer_Unita_di_Misura_Tempo)
            SEZ_LOG.WRITE("<JOB_Sniffer                      > :" & JOB_Sniffer)
            SEZ_LOG.WRITE("<JOB_Istantaneo                   > :" & JOB_Istantaneo)
            SEZ_LOG.WRITE("<JOB_OverWrite                    > :" & JOB_OverWrite)
            SEZ_LOG.WRITE("<JOB_AutoStart                    > :" & JOB_AutoStart)
            SEZ_LOG.LINE("━"c, 60, 0)
        End If
    End Sub

    ''' <summary>
    ''' <para>Writes the JOB_* variables to a job file, one value a line, in the order LOAD reads them:</para>
    ''' <para>number of source folders N, then N lines with one folder each; destination folder;</para>
    ''' <para>extension mode (ALL/COM/CUS); extension list; group flags (ten 0/1);</para>
    ''' <para>size mode (ALL/SUP/INF/TRA); INF; INF unit (0-3); SUP; SUP unit (0-3);</para>
    ''' <para>command (COP/MOV/CES/ELI/ESE); program to run;</para>
    ''' <para>timer mode (TMODE/DMODE); date sub-mode (ALL/DATA); time; date; amount of time; its unit (MM/HH/GG);</para>
    ''' <para>sniffer; instant command; overwrite; auto-start (ON/OFF).</para>
    ''' The callers run SET_VAR first. An empty path means the default job Default_Path_JOB. Returns
    ''' whether the file was written.
    ''' </summary>
    Public Shared Function SAVE(path As String) As Boolean
        Dim stack As New System.Diagnostics.StackTrace
        Dim routine As String = "{" & Replace(stack.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & stack.GetFrame(0).GetMethod.Name & "}"
        SEZ_LOG.SUBROUTINE(routine)

        Dim message(6, 0) As String
        message(0, 0) = "JOB file saved: "
        message(1, 0) = "File JOB salvato: "
        message(2, 0) = "Fichier JOB enregistré: "
        message(3, 0) = "JOB-Datei gespeichert: "
        message(4, 0) = "Archivo JOB guardado: "
        message(5, 0) = "Arquivo JOB salvo: "
        message(6, 0) = "Файл JOB сохранён: "

        If path = "" Then path = Default_Path_JOB
        Try
            FileOpen(210, path, OpenMode.Output, OpenAccess.Default)
            PrintLine(210, JOB_Cartelle_di_Origine.Length.ToString)
            For Each Cartella As String In JOB_Cartelle_di_Origine
                PrintLine(210, Cartella)
            Next
            PrintLine(210, JOB_Cartella_di_Destinazione)
            PrintLine(210, JOB_Modalita_Estensioni)
            PrintLine(210, JOB_Estensioni_Personalizzate)
            PrintLine(210, JOB_Custom_Stringa)
            PrintLine(210, JOB_Modalita_Dimensioni)
            PrintLine(210, JOB_Dimensioni_INF)
            PrintLine(210, JOB_Dimensioni_INF_Unita_di_Misura)
            PrintLine(210, JOB_Dimensioni_SUP)
            PrintLine(210, JOB_Dimensioni_SUP_Unita_di_Misura)
            PrintLine(210, JOB_Comando_Da_Eseguire)
            PrintLine(210, JOB_File_Da_Eseguire)
            PrintLine(210, JOB_Timer_Modalita)
            PrintLine(210, JOB_Timer_Sub_DMOde)
            PrintLine(210, JOB_Timer_Orario)
            PrintLine(210, JOB_Timer_Data)
            PrintLine(210, JOB_Timer_Quantita_di_Tempo)
            PrintLine(210, JOB_Timer_Unita_di_Misura_Tempo)
            PrintLine(210, JOB_Sniffer)
            PrintLine(210, JOB_Istantaneo)
            PrintLine(210, JOB_OverWrite)
            PrintLine(210, JOB_AutoStart)
            FileClose(210)
        Catch ex As Exception
            FileClose(210)
            Call Commons.MSGBOX_SHOW_ERROR(ex, routine, Err.Number, True)
            Return False
        End Try
        SEZ_LOG.WRITE(message(OPZ_Linguaggio, 0) & path)
        Return True
    End Function

    ''' <summary>
    ''' Reads a job file written by SAVE and applies it to the window through the section loaders;
    ''' the caller's SET_VAR then makes the JOB_* variables agree with the window. An empty path
    ''' means the default job, which is created with the defaults when missing. Returns whether the
    ''' whole file was read.
    ''' </summary>
    Public Shared Function LOAD(path As String) As Boolean
        Dim stack As New System.Diagnostics.StackTrace
        Dim routine As String = "{" & Replace(stack.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & stack.GetFrame(0).GetMethod.Name & "}"
        SEZ_LOG.SUBROUTINE(routine & " -> " & path)

        If path = "" Then path = Default_Path_JOB
        If path = Default_Path_JOB And Not IO.File.Exists(path) Then DEFAULT_VALUE(False)
        STATUS_JOB_is_LOADING = True
        Try
            FileOpen(211, path, OpenMode.Input, OpenAccess.Default)
            ' SEZ_FOLD.LOAD empties JOB_Cartelle_di_Origine, so the folders are kept here first.
            Dim Cartelle(Val(LineInput(211)) - 1) As String
            For i As Integer = 0 To Cartelle.Length - 1
                Cartelle(i) = LineInput(211)
            Next
            JOB_Cartella_di_Destinazione = LineInput(211)
            JOB_Modalita_Estensioni = LineInput(211)
            JOB_Estensioni_Personalizzate = LineInput(211)
            JOB_Custom_Stringa = LineInput(211)
            JOB_Modalita_Dimensioni = LineInput(211)
            JOB_Dimensioni_INF = LineInput(211)
            JOB_Dimensioni_INF_Unita_di_Misura = LineInput(211)
            JOB_Dimensioni_SUP = LineInput(211)
            JOB_Dimensioni_SUP_Unita_di_Misura = LineInput(211)
            JOB_Comando_Da_Eseguire = LineInput(211)
            JOB_File_Da_Eseguire = LineInput(211)
            JOB_Timer_Modalita = LineInput(211)
            JOB_Timer_Sub_DMOde = LineInput(211)
            JOB_Timer_Orario = LineInput(211)
            JOB_Timer_Data = LineInput(211)
            JOB_Timer_Quantita_di_Tempo = LineInput(211)
            JOB_Timer_Unita_di_Misura_Tempo = LineInput(211)
            JOB_Sniffer = LineInput(211)
            JOB_Istantaneo = LineInput(211)
            JOB_OverWrite = LineInput(211)
            JOB_AutoStart = LineInput(211)
            FileClose(211)

            With Main
                SEZ_FOLD.LOAD()
                .ListBox_Folders.Items.Clear()
                For Each Cartella As String In Cartelle
                    .ListBox_Folders.Items.Add(Cartella)
                    STATUS_N_Cartelle_Origine += 1
                Next
                .Label7.Text = MAX_N_Cartelle_Origine - STATUS_N_Cartelle_Origine
                .Cartella_Dest_Label.Text = JOB_Cartella_di_Destinazione

                ' The group boxes' handlers rebuild the list, so a custom list is put back after.
                Dim Estensioni As String = JOB_Estensioni_Personalizzate
                SEZ_FILE.LOAD()
                .TextBox_EXTs.Text = Estensioni

                SEZ_DIM.LOAD()

                Select Case JOB_Comando_Da_Eseguire
                    Case "MOV" : .RadioButton_TAGLIA.Checked = True
                    Case "CES" : .RadioButton_CESTINA.Checked = True
                    Case "ELI" : .RadioButton_ELIMINA.Checked = True
                    Case "ESE" : .RadioButton_ESEGUI.Checked = True
                    Case Else : .RadioButton_COPIA.Checked = True
                End Select
                .Label_EXE.Text = JOB_File_Da_Eseguire

                If JOB_Timer_Modalita = "DMODE" Then .RadioButton_DMODE.Checked = True Else .RadioButton_TMODE.Checked = True
                If JOB_Timer_Sub_DMOde = "DATA" Then .Data_RadioButton.Checked = True Else .All_Days_RadioButton.Checked = True
                .DateTimePicker_ORARIO.Value = DateTime.Parse(JOB_Timer_Orario)
                .DateTimePicker_DATA.Value = DateTime.Parse(JOB_Timer_Data)
                .NumericUpDown_TEMPO.Value = Val(JOB_Timer_Quantita_di_Tempo)
                Select Case JOB_Timer_Unita_di_Misura_Tempo
                    Case "HH" : .HH_RadioButton.Checked = True
                    Case "GG" : .GG_RadioButton.Checked = True
                    Case Else : .MM_RadioButton.Checked = True
                End Select
                SEZ_TIME.LOAD()

                .CheckBox_SNIFFER.Checked = (JOB_Sniffer = "ON")
                .CheckBox_Instant_Command.Checked = (JOB_Istantaneo = "ON")
                .CheckBox_OVERWRITE.Checked = (JOB_OverWrite = "ON")
                .CheckBox_JOB_AUTO.Checked = (JOB_AutoStart = "ON")
            End With
            STATUS_JOB_is_LOADING = False
        Catch ex As Exception
            ' A short or damaged file ends here; what was read before stays applied.
            FileClose(211)
            STATUS_JOB_is_LOADING = False
            Call Commons.MSGBOX_SHOW_ERROR(ex, routine, Err.Number, True)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Puts every JOB_* variable back to its default and saves the default job. When Verboso is True
    ''' the user is asked first. The window is not refreshed here: LOAD("") applies the saved job.
    ''' Returns whether the job was reset.
    ''' </summary>
    Public Shared Function DEFAULT_VALUE(Verboso As Boolean) As Boolean
        Dim stack As New System.Diagnostics.StackTrace
        Dim routine As String = "{" & Replace(stack.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & stack.GetFrame(0).GetMethod.Name & "}"
        SEZ_LOG.SUBROUTINE(routine)

        Dim domanda(6, 0) As String
        domanda(0, 0) = "Do you want to reset all the parameters of the JOB file? "
        domanda(1, 0) = "Vuoi resettare tutti i parametri del file JOB? "
        domanda(2, 0) = "Voulez-vous réinitialiser tous les paramètres du fichier JOB? "
        domanda(3, 0) = "Möchten Sie alle Parameter der JOB-Datei zurücksetzen? "
        domanda(4, 0) = "¿Desea restablecer todos los parámetros del archivo JOB? "
        domanda(5, 0) = "Deseja redefinir todos os parâmetros do arquivo JOB? "
        domanda(6, 0) = "Хотите сбросить все параметры файла JOB? "

        Dim risposta As DialogResult = DialogResult.Yes
        If Verboso Then risposta = Commons.MSGBOX_SHOW_QUESTION(domanda(Commons.OPZ_Linguaggio, 0))
        If risposta = DialogResult.Yes Then
            JOB_Num_Cartelle_di_Origine = "0"
            ReDim JOB_Cartelle_di_Origine(-1)
            JOB_Cartella_di_Destinazione = ""
            JOB_Modalita_Estensioni = "ALL"
            JOB_Estensioni_Personalizzate = "*.*"
            JOB_Custom_Stringa = "0000000000"
            JOB_Modalita_Dimensioni = "ALL"
            JOB_Dimensioni_INF = "0"
            JOB_Dimensioni_INF_Unita_di_Misura = "1"
            JOB_Dimensioni_SUP = "0"
            JOB_Dimensioni_SUP_Unita_di_Misura = "2"
            JOB_Comando_Da_Eseguire = "COP"
            JOB_File_Da_Eseguire = ""
            JOB_Timer_Modalita = "TMODE"
            JOB_Timer_Sub_DMOde = "ALL"
            JOB_Timer_Orario = Now.ToString("s")
            JOB_Timer_Data = Now.ToString("s")
            JOB_Timer_Quantita_di_Tempo = "1"
            JOB_Timer_Unita_di_Misura_Tempo = "HH"
            JOB_Sniffer = "OFF"
            JOB_Istantaneo = "OFF"
            JOB_OverWrite = "OFF"
            JOB_AutoStart = "OFF"
            SAVE("")
        End If
        Return risposta = DialogResult.Yes
    End Function

    ''' <summary>
    ''' Counts and sizes the source files now with the scan's own filters (FULL_SCAN, silent) and
    ''' compares them with the previous call. Returns 0 when nothing changed, otherwise 1 for a
    ''' changed count plus 2 for a changed size. The sniffer LED turns blue on a change and yellow
    ''' on none.
    ''' </summary>
    Public Shared Function SNIFF(Verboso As Boolean) As Byte
        Dim stack As New System.Diagnostics.StackTrace
        Dim routine As String = "{" & Replace(stack.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & stack.GetFrame(0).GetMethod.Name & "}"
        If Verboso Then SEZ_LOG.SUBROUTINE(routine)

        FULL_SCAN(False, True)
        STATUS_SNIFF_N_OLD = STATUS_SNIFF_N_NOW
        STATUS_SNIFF_D_OLD = STATUS_SNIFF_D_NOW
        STATUS_SNIFF_N_NOW = STATUS_N_File_Origine
        STATUS_SNIFF_D_NOW = STATUS_D_File_Origine

        Dim Esito As Byte = 0
        If STATUS_SNIFF_N_NOW <> STATUS_SNIFF_N_OLD Then Esito += 1
        If STATUS_SNIFF_D_NOW <> STATUS_SNIFF_D_OLD Then Esito += 2

        Main.Label_SNIFFER_N_old.Text = STATUS_SNIFF_N_OLD.ToString
        Main.Label_SNIFFER_D_old.Text = BYTE_Converter(STATUS_SNIFF_D_OLD, 2)
        Main.Label_SNIFFER_N_now.Text = STATUS_SNIFF_N_NOW.ToString
        Main.Label_SNIFFER_D_now.Text = BYTE_Converter(STATUS_SNIFF_D_NOW, 2)
        ' ImageList_LED: 2 blu (variation detected), 3 giallo (no change).
        If Esito = 0 Then Main.Label_LED_SNIFF.ImageIndex = 3 Else Main.Label_LED_SNIFF.ImageIndex = 2

        If Verboso Then SEZ_LOG.WRITE(STATUS_SNIFF_N_OLD.ToString & " -> " & STATUS_SNIFF_N_NOW.ToString & "; " & BYTE_Converter(STATUS_SNIFF_D_OLD, 2) & " -> " & BYTE_Converter(STATUS_SNIFF_D_NOW, 2))
        Return Esito
    End Function

    ''' <summary>
    ''' The job processor run by SET_START; it returns when STATUS_JOB_is_STOPPED is set (Stop, an
    ''' error found by ERROR_CHECKING, or the single run of "on a date"). Each cycle waits on the
    ''' countdown, which Timer_ContoAllaRovescia counts down once a second (the first cycle starts at
    ''' once with the instant command), runs the check-up and then the command, and counts the cycle.
    ''' </summary>
    Public Shared Sub START(Verboso As Boolean)
        Dim stack As New System.Diagnostics.StackTrace
        Dim routine As String = "{" & Replace(stack.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & stack.GetFrame(0).GetMethod.Name & "}"
        If Verboso Then SEZ_LOG.SUBROUTINE(routine)

        Dim message(6, 1) As String
        message(0, 0) = "Waiting for the next start: "
        message(1, 0) = "In attesa del prossimo avvio: "
        message(2, 0) = "En attente du prochain démarrage: "
        message(3, 0) = "Warten auf den nächsten Start: "
        message(4, 0) = "Esperando el próximo inicio: "
        message(5, 0) = "Aguardando o próximo início: "
        message(6, 0) = "Ожидание следующего запуска: "
        message(0, 1) = "Cycle: "
        message(1, 1) = "Ciclo: "
        message(2, 1) = "Cycle: "
        message(3, 1) = "Zyklus: "
        message(4, 1) = "Ciclo: "
        message(5, 1) = "Ciclo: "
        message(6, 1) = "Цикл: "

        STATUS_JOB_is_STARTED = True
        ' The sniffer compares with the previous cycle of this run only.
        STATUS_SNIFF_N_NOW = 0 : STATUS_SNIFF_D_NOW = 0
        Dim Istantaneo As Boolean = Main.CheckBox_Instant_Command.Checked
        Do Until STATUS_JOB_is_STOPPED
            If Not Istantaneo Then
                SEZ_TIME.COUNTDOWN_START()
                SEZ_LOG.WRITE(message(OPZ_Linguaggio, 0) & SEZ_TIME.SHOW_COUNTDOWN())
                ' The timer's tick counts STATUS_TIME_CONTO_ALLA_ROVESCIA down; SET_PAUSE stops
                ' the timer, SET_STOP raises the stop.
                Do While (STATUS_TIME_CONTO_ALLA_ROVESCIA > 0 Or STATUS_JOB_is_PAUSED) And Not STATUS_JOB_is_STOPPED
                    Application.DoEvents()
                    TIME_SLEEP(50)
                Loop
                If STATUS_JOB_is_STOPPED Then Exit Do
            End If
            ' Countdown off, stopwatch from zero while the cycle runs.
            SEZ_TIME.GESTIONE_TEMPO_STOP()

            ' Any error stops the job (ERROR_CHECKING sets STATUS_JOB_is_STOPPED).
            ERROR_CHECKING(Main.CheckBox_VERBOSE.Checked)
            If STATUS_JOB_is_STOPPED Then Exit Do

            THE_EXECUTOR()

            STATUS_N_CICLO += 1
            MONITOR_Cycle = Format(STATUS_N_CICLO, "000")
            Main.Label_Mon_Cycle.Text = MONITOR_Cycle
            SEZ_LOG.WRITE(message(OPZ_Linguaggio, 1) & MONITOR_Cycle)

            ' "On a date" runs once at that date; the instant run does not count for it.
            If Not Istantaneo And Main.RadioButton_DMODE.Checked And Main.Data_RadioButton.Checked Then STATUS_JOB_is_STOPPED = True
            Istantaneo = False
        Loop
        STATUS_JOB_is_STARTED = False
    End Sub

End Class
