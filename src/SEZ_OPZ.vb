Public Class SEZ_OPZ

    ''' <summary>
    ''' Returns the display name for index OPZ_Linguaggio and leaves exactly one language menu item
    ''' checked. Indexes 0 to 6 follow the same order as the message rows in SAVE and DEFAULT_VALUE.
    ''' </summary>
    Public Shared Function SELECT_LANGUAGE() As String
        Dim stack As New System.Diagnostics.StackTrace
        ' Builds the caller tag from the current stack frame. For type MoveBOT_2020.SEZ_OPZ and
        ' method LOAD it gives "{MoveBOT_2020->SEZ_OPZ->LOAD}".
        Dim routine As String = "{" & Replace(stack.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & stack.GetFrame(0).GetMethod.Name & "}"
        SEZ_LOG.SUBROUTINE(routine)
        Select Case Commons.OPZ_Linguaggio
            Case 0
                Main.EnglishToolStripMenuItem.Checked = True
                Main.ItalianoToolStripMenuItem.Checked = False
                Main.FrançaisToolStripMenuItem.Checked = False
                Main.DeutschToolStripMenuItem.Checked = False
                Main.EspañolToolStripMenuItem.Checked = False
                Main.PortuguêsToolStripMenuItem.Checked = False
                Main.РусскийToolStripMenuItem.Checked = False
                Return "English"
            Case 1
                Main.EnglishToolStripMenuItem.Checked = False
                Main.ItalianoToolStripMenuItem.Checked = True
                Main.FrançaisToolStripMenuItem.Checked = False
                Main.DeutschToolStripMenuItem.Checked = False
                Main.EspañolToolStripMenuItem.Checked = False
                Main.PortuguêsToolStripMenuItem.Checked = False
                Main.РусскийToolStripMenuItem.Checked = False
                Return "Italiano"
            Case 2
                Main.EnglishToolStripMenuItem.Checked = False
                Main.ItalianoToolStripMenuItem.Checked = False
                Main.FrançaisToolStripMenuItem.Checked = True
                Main.DeutschToolStripMenuItem.Checked = False
                Main.EspañolToolStripMenuItem.Checked = False
                Main.PortuguêsToolStripMenuItem.Checked = False
                Main.РусскийToolStripMenuItem.Checked = False
                Return "Français"
            Case 3
                Main.EnglishToolStripMenuItem.Checked = False
                Main.ItalianoToolStripMenuItem.Checked = False
                Main.FrançaisToolStripMenuItem.Checked = False
                Main.DeutschToolStripMenuItem.Checked = True
                Main.EspañolToolStripMenuItem.Checked = False
                Main.PortuguêsToolStripMenuItem.Checked = False
                Main.РусскийToolStripMenuItem.Checked = False
                Return "Deutsch"
            Case 4
                Main.EnglishToolStripMenuItem.Checked = False
                Main.ItalianoToolStripMenuItem.Checked = False
                Main.FrançaisToolStripMenuItem.Checked = False
                Main.DeutschToolStripMenuItem.Checked = False
                Main.EspañolToolStripMenuItem.Checked = True
                Main.PortuguêsToolStripMenuItem.Checked = False
                Main.РусскийToolStripMenuItem.Checked = False
                Return "Español"
            Case 5
                Main.EnglishToolStripMenuItem.Checked = False
                Main.ItalianoToolStripMenuItem.Checked = False
                Main.FrançaisToolStripMenuItem.Checked = False
                Main.DeutschToolStripMenuItem.Checked = False
                Main.EspañolToolStripMenuItem.Checked = False
                Main.PortuguêsToolStripMenuItem.Checked = True
                Main.РусскийToolStripMenuItem.Checked = False
                Return "Português"
            Case 6
                Main.EnglishToolStripMenuItem.Checked = False
                Main.ItalianoToolStripMenuItem.Checked = False
                Main.FrançaisToolStripMenuItem.Checked = False
                Main.DeutschToolStripMenuItem.Checked = False
                Main.EspañolToolStripMenuItem.Checked = False
                Main.PortuguêsToolStripMenuItem.Checked = False
                Main.РусскийToolStripMenuItem.Checked = True
                Return "Русский"

            ' The reset changes only the in-memory value; the file keeps the bad number until the
            ' next SAVE.
            Case Else   'Se sono qui vuol dire che la lingua memorizzata nell'opz_path risulta corroto quindi lo resetto in modo che il programma continui a funzionare
                Commons.OPZ_Linguaggio = 0
                Main.EnglishToolStripMenuItem.Checked = True
                Main.ItalianoToolStripMenuItem.Checked = False
                Main.FrançaisToolStripMenuItem.Checked = False
                Main.DeutschToolStripMenuItem.Checked = False
                Main.EspañolToolStripMenuItem.Checked = False
                Main.PortuguêsToolStripMenuItem.Checked = False
                Main.РусскийToolStripMenuItem.Checked = False
                Return "English"
        End Select
    End Function
    ''' <summary>
    ''' Function that manages the interface appearance by acting on User Form colors.
    ''' </summary>
    ''' <param name="schema">
    '''                                                              <para>0 -> Classic mode, no changes are made to colors. The functionality and their location does not change.</para>
    '''                               <para>1 -> High visibility mode; changing the backround colors of some GroupBox will improve their identification and use.</para>
    ''' </param>
    Public Shared Sub HIGH_VIEW(Optional ByVal schema As Byte = 0)
        '□ [system: NOLOG]
        Select Case schema
            ' Every control set in case 1 is set back here, so switching from high visibility to
            ' classic leaves no coloured group box behind.
            Case 0
                Main.GroupBox_FOLDERS.BackColor = Color.FromKnownColor(KnownColor.Control)
                Main.GroupBox_EXT.BackColor = Color.FromKnownColor(KnownColor.Control)
                Main.GroupBox3.BackColor = Color.FromKnownColor(KnownColor.Control)
                Main.GroupBox4.BackColor = Color.FromKnownColor(KnownColor.Control)
                Main.GroupBox_LOG.BackColor = Color.FromKnownColor(KnownColor.Control)
                Main.GroupBox_COMMAND.BackColor = Color.FromKnownColor(KnownColor.Control)
                Main.GroupBox_SNIFF.BackColor = Color.FromKnownColor(KnownColor.Control)
                Main.GroupBox_DIM_FILT.BackColor = Color.FromKnownColor(KnownColor.Control)
                Main.GroupBox_TIME.BackColor = Color.FromKnownColor(KnownColor.Control)
                Main.GroupBox_DASH.BackColor = Color.FromKnownColor(KnownColor.Control)
                Main.GroupBox_Status_MONITOR.BackColor = Color.FromKnownColor(KnownColor.Control)
                Main.GroupBox_CHECKUP.BackColor = Color.FromKnownColor(KnownColor.Control)
                Main.GroupBox_LED.BackColor = Color.FromKnownColor(KnownColor.Control)
                Main.BackColor = Color.FromKnownColor(KnownColor.Control)
                Main.StatusStrip1.BackColor = Color.FromKnownColor(KnownColor.Control)

            Case 1
                Main.GroupBox_FOLDERS.BackColor = Color.FromKnownColor(KnownColor.Moccasin)
                Main.GroupBox_EXT.BackColor = Color.FromKnownColor(KnownColor.Chartreuse)
                Main.GroupBox3.BackColor = Color.FromKnownColor(KnownColor.DarkOrange)
                Main.GroupBox4.BackColor = Color.FromKnownColor(KnownColor.DarkOrange)
                Main.GroupBox_LOG.BackColor = Color.FromKnownColor(KnownColor.MediumTurquoise)
                Main.GroupBox_COMMAND.BackColor = Color.FromKnownColor(KnownColor.Lime)
                Main.GroupBox_SNIFF.BackColor = Color.FromKnownColor(KnownColor.Olive)
                Main.GroupBox_DIM_FILT.BackColor = Color.FromKnownColor(KnownColor.MediumSpringGreen)
                Main.GroupBox_TIME.BackColor = Color.FromKnownColor(KnownColor.Orchid)
                Main.GroupBox_DASH.BackColor = Color.FromKnownColor(KnownColor.Pink)
                Main.GroupBox_Status_MONITOR.BackColor = Color.FromKnownColor(KnownColor.PaleGreen)
                Main.GroupBox_CHECKUP.BackColor = Color.FromKnownColor(KnownColor.Lavender)
                Main.GroupBox_LED.BackColor = Color.FromKnownColor(KnownColor.Aquamarine)
                ' In the high-visibility scheme the form background turns black, while the status
                ' strip stays on Control in both schemes.
                Main.BackColor = Color.FromKnownColor(KnownColor.Black)
                Main.StatusStrip1.BackColor = Color.FromKnownColor(KnownColor.Control)

            ' Any schema other than 0 or 1 falls back to the same classic colours as case 0, so
            ' both branches must be changed together.
            Case Else
                Main.GroupBox_FOLDERS.BackColor = Color.FromKnownColor(KnownColor.Control)
                Main.GroupBox_EXT.BackColor = Color.FromKnownColor(KnownColor.Control)
                Main.GroupBox3.BackColor = Color.FromKnownColor(KnownColor.Control)
                Main.GroupBox4.BackColor = Color.FromKnownColor(KnownColor.Control)
                Main.GroupBox_LOG.BackColor = Color.FromKnownColor(KnownColor.Control)
                Main.GroupBox_COMMAND.BackColor = Color.FromKnownColor(KnownColor.Control)
                Main.GroupBox_SNIFF.BackColor = Color.FromKnownColor(KnownColor.Control)
                Main.GroupBox_DIM_FILT.BackColor = Color.FromKnownColor(KnownColor.Control)
                Main.GroupBox_TIME.BackColor = Color.FromKnownColor(KnownColor.Control)
                Main.GroupBox_DASH.BackColor = Color.FromKnownColor(KnownColor.Control)
                Main.GroupBox_Status_MONITOR.BackColor = Color.FromKnownColor(KnownColor.Control)
                Main.GroupBox_CHECKUP.BackColor = Color.FromKnownColor(KnownColor.Control)
                Main.GroupBox_LED.BackColor = Color.FromKnownColor(KnownColor.Control)
                Main.BackColor = Color.FromKnownColor(KnownColor.Control)
                Main.StatusStrip1.BackColor = Color.FromKnownColor(KnownColor.Control)
        End Select
    End Sub
    ''' <summary>
    ''' Writes the current option values to the log between two separator lines. CBool shows any
    ''' non-zero value as True, so a stored 2 is logged as True although LOAD leaves its check box
    ''' clear.
    ''' </summary>
    Public Shared Sub SHOW()
        Dim stack As New System.Diagnostics.StackTrace
        Dim routine As String = "{" & Replace(stack.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & stack.GetFrame(0).GetMethod.Name & "}"
        SEZ_LOG.SUBROUTINE(routine)
        SEZ_LOG.LINE(ChrW(&H2501), 60, 0)
        SEZ_LOG.WRITE("<OPZ_Linguaggio                  > :" & Commons.SHOW_LNG)
        SEZ_LOG.WRITE("<OPZ_AutoStart                   > :" & CBool(Commons.OPZ_AutoStart).ToString)
        SEZ_LOG.WRITE("<OPZ_AutoTray                    > :" & CBool(Commons.OPZ_AutoTray).ToString)
        SEZ_LOG.WRITE("<OPZ_AltaVisibilita              > :" & CBool(Commons.OPZ_AltaVisibilita).ToString)
        SEZ_LOG.WRITE("<OPZ_CheckUpdate                 > :" & CBool(Commons.OPZ_CheckUpdate).ToString)
        SEZ_LOG.WRITE("<OPZ_Log_AutoKill                > :" & CBool(Commons.OPZ_Log_AutoKill).ToString)
        SEZ_LOG.WRITE("<OPZ_CheckVerboso                > :" & CBool(Commons.OPZ_CheckVerboso).ToString)
        SEZ_LOG.WRITE("<OPZ_ClassicLOG                  > :" & CBool(Commons.OPZ_ClassicLOG).ToString)
        SEZ_LOG.WRITE("<OPZ_DoubleFontLOG               > :" & CBool(Commons.OPZ_DoubleFontLOG).ToString)
        SEZ_LOG.LINE(ChrW(&H2501), 60, 0)
    End Sub


    ''' <summary>
    ''' <para>The file containing the information about Options must be called "OPZ.parm" and must present on one line for each information, 
    ''' the information listed below in the same order listed here following.</para>
    ''' <para>---------------------------------------------------------------------------------------------</para>
    ''' <para>Starting Linguaggio choice                    | Multilingual numerical 00000000             |   </para>
    ''' <para>Auto Start option                             | disabled o enabled numerical 00000000       |   </para>
    ''' <para>Auto tray start option                        | disabled o enabled numerical 00000000       |   </para>
    ''' <para>Hight Visibilyt option                        | disabled o enabled numerical 00000000       |   </para>
    ''' <para>Check updates at every start option           | disabled o enabled numerical 00000000       |   </para>
    ''' <para>Avoid accidental closing on LOG and DEBUG     | disabled o enabled numerical 00000000       |   </para>
    ''' <para>A more talkative Log choice Option            | disabled o enabled numerical 00000000       |   </para>
    ''' <para>Ripristina font originali                     | disabled o enabled numerical 00000000       |   </para>
    ''' <para>---------------------------------------------------------------------------------------------</para>
    ''' </summary>
    ''' <param name="Verbose">Add or Not logging to the procedure.</param>
    Public Shared Sub LOAD(Optional ByVal Verbose As Boolean = True)
        Dim stack As New System.Diagnostics.StackTrace
        Dim routine As String = "{" & Replace(stack.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & stack.GetFrame(0).GetMethod.Name & "}"
        SEZ_LOG.SUBROUTINE(routine)
        ' CREATE ends by calling LOAD itself, so when the file is missing the options are read and
        ' applied twice: once inside CREATE and again by the lines below.
        If Not IO.File.Exists(Commons.OPZ_Path) Then CREATE() 'Se il file delle opzioni è stato cancellato durante l'elaborazione diventa un FATAL_ERROR e lo devo ricreare
        Try
            FileSystem.FileOpen(201, Commons.OPZ_Path, OpenMode.Input, OpenAccess.Default)


            ' Lines are read by position only, so this sequence must match the order SAVE writes
            ' them in. Val takes the leading digits, so "00000003" gives 3 and a blank or
            ' non-numeric line gives 0.
            Commons.OPZ_Linguaggio = Val(LineInput(201))
            ' SELECT_LANGUAGE runs before TRADUCI_TUTTO so that an out-of-range index has already
            ' been put back to 0 when the translation runs.
            SELECT_LANGUAGE()
            Commons.TRADUCI_TUTTO()

            Commons.OPZ_AutoStart = Val(LineInput(201))
            ' Only the exact value 1 checks the item; 0, 2 or any other number clears it. The
            ' toggles that follow keep the same rule.
            If Commons.OPZ_AutoStart = 1 Then Main.AvviaConWindowsToolStripMenuItem.Checked = True Else Main.AvviaConWindowsToolStripMenuItem.Checked = False

            Commons.OPZ_AutoTray = Val(LineInput(201))
            ' In a single-line If, the Call after the colon belongs to the Then branch, so
            ' PUT_IN_TRAYBAR is called only when the stored value is 1.
            If Commons.OPZ_AutoTray = 1 Then Main.AvviaInTrayBarToolStripMenuItem.Checked = True : Call Commons.PUT_IN_TRAYBAR(False, True) Else Main.AvviaInTrayBarToolStripMenuItem.Checked = False

            Commons.OPZ_AltaVisibilita = Val(LineInput(201))
            ' This test is for non-zero, while the other options test for exactly 1. The value is
            ' then passed on as the scheme, and HIGH_VIEW gives the coloured layout only for 1, so
            ' a stored 2 checks the menu item but keeps the classic colours.
            If Commons.OPZ_AltaVisibilita Then
                Main.AltaVisibilitàToolStripMenuItem.Checked = True
                HIGH_VIEW(Commons.OPZ_AltaVisibilita)
            Else
                Main.AltaVisibilitàToolStripMenuItem.Checked = False
                HIGH_VIEW()
            End If

            Commons.OPZ_CheckUpdate = Val(LineInput(201))
            If Commons.OPZ_CheckUpdate = 1 Then Main.CheckUpdateShowToolStripMenuItem.Checked = True Else Main.CheckUpdateShowToolStripMenuItem.Checked = False

            Commons.OPZ_Log_AutoKill = Val(LineInput(201))
            If Commons.OPZ_Log_AutoKill = 1 Then Main.AutoKILL_ToolStripMenuItem.Checked = True Else Main.AutoKILL_ToolStripMenuItem.Checked = False

            Commons.OPZ_CheckVerboso = Val(LineInput(201))
            If Commons.OPZ_CheckVerboso = 1 Then Main.CheckBox_VERBOSE.Checked = True Else Main.CheckBox_VERBOSE.Checked = False


            Commons.OPZ_ClassicLOG = Val(LineInput(201))
            If Commons.OPZ_ClassicLOG = 1 Then Main.CheckBox4.Checked = True Else Main.CheckBox4.Checked = False

            Commons.OPZ_DoubleFontLOG = Val(LineInput(201))
            If Commons.OPZ_DoubleFontLOG = 1 Then Main.CheckBox5.Checked = True Else Main.CheckBox5.Checked = False

            FileSystem.FileClose(201)
            If Verbose Then SHOW()
        Catch ex As Exception
            ' Reached when LineInput runs past the end of a short file, among other failures.
            ' Options read before the failure stay applied, and the later ones keep their previous
            ' values.
            FileSystem.FileClose(201)
            Call Commons.MSGBOX_SHOW_ERROR(ex, routine, Err.Number, True)
        End Try
        FileSystem.FileClose(200)
    End Sub
    ''' <summary>
    ''' <para>The file containing the information about Options must be called "OPZ.parm", must present on a number of lines equal to the number of informations 
    ''' listed below sequentially and for each information on one line as numerical 00000000 like Integer.</para>
    ''' <para>---------------------------------------------------------------------------------------------</para>
    ''' <para>Starting Linguaggio choice                    | Multilingual numerical 00000000             |   </para>
    ''' <para>Auto Start option                             | disabled o enabled numerical 00000000       |   </para>
    ''' <para>Auto tray start option                        | disabled o enabled numerical 00000000       |   </para>
    ''' <para>Hight Visibilyt option                        | disabled o enabled numerical 00000000       |   </para>
    ''' <para>Check updates at every start option           | disabled o enabled numerical 00000000       |   </para>
    ''' <para>Avoid accidental closing on LOG and DEBUG     | disabled o enabled numerical 00000000       |   </para>
    ''' <para>A more talkative Log choice Option            | disabled o enabled numerical 00000000       |   </para>
    ''' <para>Ripristina font originali                     | disabled o enabled numerical 00000000       |   </para>
    ''' <para>---------------------------------------------------------------------------------------------</para>
    ''' </summary>
    ''' <param name="Verbose">Add or Not logging to the procedure.</param>
    Public Shared Function SAVE(Optional ByVal Verbose As Boolean = True)
        Dim stack As New System.Diagnostics.StackTrace
        Dim routine As String = "{" & Replace(stack.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & stack.GetFrame(0).GetMethod.Name & "}"
        SEZ_LOG.SUBROUTINE(routine)

        Dim i As Integer = 0
        ' Rows follow the language order of SELECT_LANGUAGE; (6, 0) gives seven rows of one
        ' column.
        Dim message(6, 0) As String    'SE AGGIUNGO UNA LINGUA SCRIVERE QUI IL NUMERO DELLE LINGUE PRIMA PARENTESI E IL messaggio in coda al array sottostante
        i = 0
        message(0, i) = "Options applied and saved successfully."                             'Inglese
        message(1, i) = "Opzioni applicate e salvate con successo."                          'Italiano
        message(2, i) = "Options appliquées et enregistrées avec succès."                     'Francese
        message(3, i) = "Optionen wurden angewendet und erfolgreich gespeichert."             'Tedesci
        message(4, i) = "Opciones aplicadas y guardadas con éxito."                           'Spagnolo
        message(5, i) = "Opções aplicadas e salvas com sucesso."                              'Protogues
        message(6, i) = "Параметры применены и успешно сохранены."                            'Russo
        Try
            ' OpenMode.Output replaces the whole file, so every option must be written here, in
            ' the order LOAD reads them back.
            FileOpen(200, Commons.OPZ_Path, OpenMode.Output, OpenAccess.Default)
            ' Each value is padded to eight digits, so 3 is written as "00000003". The file holds
            ' nine such lines.
            PrintLine(200, Format(Commons.OPZ_Linguaggio, "00000000"))
            PrintLine(200, Format(Commons.OPZ_AutoStart, "00000000"))
            PrintLine(200, Format(Commons.OPZ_AutoTray, "00000000"))
            PrintLine(200, Format(Commons.OPZ_AltaVisibilita, "00000000"))
            PrintLine(200, Format(Commons.OPZ_CheckUpdate, "00000000"))
            PrintLine(200, Format(Commons.OPZ_Log_AutoKill, "00000000"))
            PrintLine(200, Format(Commons.OPZ_CheckVerboso, "00000000"))
            PrintLine(200, Format(Commons.OPZ_ClassicLOG, "00000000"))
            PrintLine(200, Format(Commons.OPZ_DoubleFontLOG, "00000000"))
            FileClose(200)
            If Verbose Then SHOW()
        Catch ex As Exception
            Call Commons.MSGBOX_SHOW_ERROR(ex, routine, Err.Number, True)
            FileClose(200)
            ' On failure the error is shown and False is returned without logging the success
            ' message.
            Return False
        End Try
        FileClose(200)

        ' The row index is the language number, so it must lie in 0 to 6 to match the seven rows
        ' of message.
        SEZ_LOG.WRITE(message(Commons.OPZ_Linguaggio, 0))

        Return True
    End Function
    ''' <summary>
    ''' Resets every option to its default and saves the file. When Verboso is True the user is
    ''' asked first; with False no question is shown and the reset always happens. Menus and colours
    ''' are not refreshed here, so CREATE follows it with LOAD. Returns whether the options were reset.
    ''' </summary>
    Public Shared Function DEFAULT_VALUE(Optional Verboso As Boolean = True) As Boolean
        Dim stack As New System.Diagnostics.StackTrace
        Dim routine As String = "{" & Replace(stack.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & stack.GetFrame(0).GetMethod.Name & "}"
        SEZ_LOG.SUBROUTINE(routine)

        Dim i As Integer
        ' Seven languages by two messages: the question, and the note shown below it.
        Dim domanda(6, 1) As String  'SE AGGIUNGO UNA LINGUA SCRIVERE QUI IL NUMERO DELLE LINGUE PRIMA PARENTESI E IL messaggio in coda al array sottostante
        i = 0
        domanda(0, i) = "Do you want to reset all the parameters of the OPZ file? "                                                                                                                                'Inglese
        domanda(1, i) = "Vuoi resettare tutti i parametri del file OPZ? "                                                                                                                                       'Italiano
        domanda(2, i) = "Voulez-vous réinitialiser tous les paramètres du fichier OPZ? "                                                                                                                        'Francese
        domanda(3, i) = "Möchten Sie alle Parameter der OPZ-Datei zurücksetzen? "                                                                                                                                'Tedesco 
        domanda(4, i) = "¿Desea restablecer todos los parámetros del archivo OPZ? "                                                                                                                              'Spagnolo
        domanda(5, i) = "Deseja redefinir todos os parâmetros do arquivo OPZ? "                                                                                                                                  'Portuguesa
        domanda(6, i) = "Хотите сбросить все параметры файла OPZ? "                                                                                                                                           'Russo
        i = i + 1
        domanda(0, i) = "The OPZ file must be saved by the user if necessary."                                                                                                                                    'Inglese
        domanda(1, i) = "Il file OPZ deve essere eventualmente salvato dall'utente."                                                                                                                              'Italiano
        domanda(2, i) = "Le fichier OPZ doit être enregistré par l'utilisateur si nécessaire."                                                                                                                    'Francese
        domanda(3, i) = "Die OPZ-Datei muss ggf. vom Benutzer gespeichert werden."                                                                                                                                'Tedesco 
        domanda(4, i) = "El archivo OPZ debe ser guardado por el usuario si es necesario."                                                                                                                        'Spagnolo
        domanda(5, i) = "O arquivo OPZ deve ser salvo pelo usuário, se necessário."                                                                                                                               'Portuguesa
        domanda(6, i) = "Файл OPZ должен быть сохранен пользователем при необходимости."                                                                                                                          'Russo

        Dim risposta As DialogResult = DialogResult.Yes
        ' The note appears after a blank line and in upper case.
        If Verboso Then risposta = Commons.MSGBOX_SHOW_QUESTION(domanda(Commons.OPZ_Linguaggio, 0) & vbNewLine & vbNewLine & domanda(Commons.OPZ_Linguaggio, 1).ToUpper)
        ' Any answer other than Yes leaves both the in-memory options and the file unchanged.
        If risposta = DialogResult.Yes Then
            Commons.OPZ_Linguaggio = 0
            Commons.OPZ_AutoStart = 0
            Commons.OPZ_AutoTray = 0
            Commons.OPZ_AltaVisibilita = 0
            Commons.OPZ_CheckUpdate = 0
            Commons.OPZ_Log_AutoKill = 0
            ' The verbose log check is the only option that defaults to on.
            Commons.OPZ_CheckVerboso = 1
            Commons.OPZ_ClassicLOG = 0
            Commons.OPZ_DoubleFontLOG = 0
            ' SAVE runs with its default Verbose, so the reset values are written to the log even
            ' when the question was skipped.
            Call SAVE()
        End If
        Return risposta = DialogResult.Yes
    End Function
    ''' <summary>
    ''' Create the file OPZ_Path containing all the program options with the most immediate expectations, then loads it.
    ''' </summary>
    Public Shared Sub CREATE()
        Dim stack As New System.Diagnostics.StackTrace
        Dim routine As String = "{" & Replace(stack.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & stack.GetFrame(0).GetMethod.Name & "}"
        SEZ_LOG.SUBROUTINE(routine)
        ' Passing False skips the question, so the file is written without asking the user.
        DEFAULT_VALUE(False)    'Creo il file delle opzioni
        LOAD()  'Lo carico al fine di resettare l'elemento originario corrotto o mancante
    End Sub

End Class
