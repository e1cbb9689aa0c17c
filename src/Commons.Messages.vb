' Shared user-interface helpers: localized error dialogs that also write to the log, a generic
' message box wrapper, a recursive folder listing that fills Main.RegistroListBox and counts
' files, and routines that set the visible texts of several forms in the chosen language. Every
' localized routine builds a two-dimensional string table whose first index is the language (0
' English, 1 Italian, 2 French, 3 German, 4 Spanish, 5 Portuguese, 6 Russian) and whose second
' index is the message, then reads the row selected by OPZ_Linguaggio. OPZ_Linguaggio must
' therefore stay within 0..6, or each lookup throws IndexOutOfRangeException. TRADUCI_TUTTO is the
' single entry point that refreshes every section after the language changes.
Imports System.IO

Partial Module Commons

    ''' <summary>
    ''' Shows an exception as an error dialog titled with the application title and, when Verboso is
    ''' True, writes the same pieces to SEZ_LOG. Err_Code defaults to -1, which means "no code".
    ''' Both the dialog and the logging sit inside the OPZ_Mostra_MSG check, so when messages are
    ''' disabled the error is not logged either.
    ''' </summary>
    Public Sub MSGBOX_SHOW_ERROR(ByVal ex As System.Exception, ByVal Name_Function As String, Optional ByVal Err_Code As Int32 = -1, Optional ByVal Verboso As Boolean = True)
        Dim ID = 0

        ' Rows are languages 0..6. Column 0 is the "error code" label, column 1 the "function"
        ' label and column 2 the "message" label.
        Dim STRING_01(6, 2) As String
        'Traduzioni per Variabile 0
        ID = 0
        STRING_01(0, ID) = "Error code: "
        STRING_01(1, ID) = "Codice errore: "
        STRING_01(2, ID) = "Code d'erreur: "
        STRING_01(3, ID) = "Fehlercode: "
        STRING_01(4, ID) = "Código de error: "
        STRING_01(5, ID) = "Código de erro: "
        STRING_01(6, ID) = "Код ошибки: "
        'Traduzioni per Variabile 1
        ID += 1
        STRING_01(0, ID) = "Function or subroutine: "
        STRING_01(1, ID) = "Funzione o subroutine: "
        STRING_01(2, ID) = "Fonction ou sous-programme: "
        STRING_01(3, ID) = "Funktion oder Unterprogramm: "
        STRING_01(4, ID) = "Función o subrutina: "
        STRING_01(5, ID) = "Função ou sub-rotina: "
        STRING_01(6, ID) = "Функция или подпрограмма: "
        'Traduzioni per Variabile 2
        ID += 1
        STRING_01(0, ID) = "Error Message: "
        STRING_01(1, ID) = "Messaggio di errore: "
        STRING_01(2, ID) = "Message d'erreur: "
        STRING_01(3, ID) = "Fehlermeldung: "
        STRING_01(4, ID) = "Mensaje de error: "
        STRING_01(5, ID) = "Mensagem de erro: "
        STRING_01(6, ID) = "Сообщение об ошибке: "


        ' Example: with OPZ_Linguaggio = 1 and Name_Function "LOAD", FN becomes "Funzione o
        ' subroutine: LOAD".
        Dim FN As String = STRING_01(OPZ_Linguaggio, 1) & Name_Function
        Dim MSGERR As String = ex.Message
        Dim STACK As String = ex.StackTrace
        ' Only the exact value 1 enables output. Any other value skips both the dialog and the
        ' log.
        If OPZ_Mostra_MSG = 1 Then
            ' Any negative code, including the default -1, leaves the code line out. Zero counts
            ' as a real code and is shown as "Error code: 0".
            If Err_Code < 0 Then
                MessageBox.Show(FN & vbCrLf & vbCrLf &
                                STRING_01(OPZ_Linguaggio, 2) & MSGERR & vbCrLf & STACK, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                If Verboso Then
                    ' The log gets one WRITE call per piece, in the same order as the dialog. The
                    ' message label is written on a line of its own, while in the dialog it
                    ' prefixes the message.
                    SEZ_LOG.WRITE(FN)
                    SEZ_LOG.WRITE(STRING_01(OPZ_Linguaggio, 2))
                    SEZ_LOG.WRITE(MSGERR)
                    SEZ_LOG.WRITE(STACK)
                End If
            Else
                MessageBox.Show(FN & vbCrLf & vbCrLf &
                                STRING_01(OPZ_Linguaggio, 2) & MSGERR & vbCrLf & STACK & vbCrLf & vbCrLf &
                                STRING_01(OPZ_Linguaggio, 0) & Err_Code.ToString, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                If Verboso Then
                    SEZ_LOG.WRITE(FN)
                    SEZ_LOG.WRITE(STRING_01(OPZ_Linguaggio, 2))
                    SEZ_LOG.WRITE(MSGERR)
                    SEZ_LOG.WRITE(STACK)
                    ' The code line is logged last, matching its position at the bottom of the
                    ' dialog.
                    SEZ_LOG.WRITE(STRING_01(OPZ_Linguaggio, 0) & Err_Code.ToString)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same layout and rules as the exception overload, but the caller's text replaces the
    ''' exception message and stack trace. Only the function label and the error-code label are read
    ''' from the table here.
    ''' </summary>
    Public Sub MSGBOX_SHOW_ERROR(ByVal Testo As String, ByVal Name_Function As String, Optional ByVal Err_Code As Int32 = -1, Optional ByVal Verboso As Boolean = True)
        Dim ID = 0

        Dim STRING_01(6, 2) As String
        'Traduzioni per Variabile 0
        ID = 0
        STRING_01(0, ID) = "Error code: "
        STRING_01(1, ID) = "Codice errore: "
        STRING_01(2, ID) = "Code d'erreur: "
        STRING_01(3, ID) = "Fehlercode: "
        STRING_01(4, ID) = "Código de error: "
        STRING_01(5, ID) = "Código de erro: "
        STRING_01(6, ID) = "Код ошибки: "
        'Traduzioni per Variabile 1
        ID += 1
        STRING_01(0, ID) = "Function or subroutine: "
        STRING_01(1, ID) = "Funzione o subroutine: "
        STRING_01(2, ID) = "Fonction ou sous-programme: "
        STRING_01(3, ID) = "Funktion oder Unterprogramm: "
        STRING_01(4, ID) = "Función o subrutina: "
        STRING_01(5, ID) = "Função ou sub-rotina: "
        STRING_01(6, ID) = "Функция или подпрограмма: "
        'Traduzioni per Variabile 2
        ID += 1
        STRING_01(0, ID) = "Error Message: "
        STRING_01(1, ID) = "Messaggio di errore: "
        STRING_01(2, ID) = "Message d'erreur: "
        STRING_01(3, ID) = "Fehlermeldung: "
        STRING_01(4, ID) = "Mensaje de error: "
        STRING_01(5, ID) = "Mensagem de erro: "
        STRING_01(6, ID) = "Сообщение об ошибке: "


        Dim FN As String = STRING_01(OPZ_Linguaggio, 1) & Name_Function
        If OPZ_Mostra_MSG = 1 Then
            ' As in the other overload, a negative Err_Code omits the code line. A zero or
            ' positive code appends it after a blank line.
            If Err_Code < 0 Then
                MessageBox.Show(FN & vbCrLf & vbCrLf &
                                Testo, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                If Verboso Then
                    SEZ_LOG.WRITE(FN)
                    ' Testo is logged as a single WRITE call, even if it contains line breaks.
                    SEZ_LOG.WRITE(Testo)
                End If
            Else
                MessageBox.Show(FN & vbCrLf & vbCrLf &
                                Testo & vbCrLf & vbCrLf &
                                STRING_01(OPZ_Linguaggio, 0) & Err_Code.ToString, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                If Verboso Then
                    SEZ_LOG.WRITE(FN)
                    SEZ_LOG.WRITE(Testo)
                    SEZ_LOG.WRITE(STRING_01(OPZ_Linguaggio, 0) & Err_Code.ToString)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Walks SourcePath depth-first. For each subdirectory it adds the path to RegistroListBox and
    ''' recurses into it, so a subdirectory's whole contents are listed before the files of the
    ''' current directory. After the subdirectories, the current directory's files are added and
    ''' counted.
    ''' </summary>
    Public Sub LISTAFILE(ByVal SourcePath As String)
        ' Get information about the source directory
        Dim dir = New DirectoryInfo(SourcePath)

        Dim IND_1 As Int32 = SourcePath.LastIndexOf("\")

        ' Check if the source directory exists
        If Not dir.Exists Then
            ' Only the outermost call lets this exception escape. For nested calls, the parent's
            ' Try around the recursive call catches it, and the message appears in the list
            ' instead.
            Throw New DirectoryNotFoundException("Source directory does not exist: " & dir.FullName)
        End If

        ' Cache directories
        Dim dirs As DirectoryInfo() = dir.GetDirectories()

        ' Scorre le Directory
        For Each subDir In dirs
            ' The directory path is added before its contents, so each folder precedes the entries
            ' found under it.
            Main.RegistroListBox.Items.Add(subDir.FullName)
            Try
                ' Errors in one branch, such as a folder that cannot be read, are caught here and
                ' listed as text, so the walk continues with the next sibling.
                LISTAFILE(subDir.FullName)
            Catch ex As Exception
                Main.RegistroListBox.Items.Add(ex.Message)
            End Try
        Next

        ' Scorre i files
        Try
            ' File enumeration has its own Try. A failure here lists the error but keeps the
            ' directory entries that were already added.
            Dim files As FileInfo() = dir.GetFiles("*.*", SearchOption.TopDirectoryOnly)
            For Each fileInfo In files
                ' STATUS_N_File_Origine is never reset in this routine and keeps growing across
                ' all recursive calls. The caller must zero it before a new scan, or counts from
                ' earlier scans add up.
                STATUS_N_File_Origine += 1
                ' The running total is copied into MONITOR_Num_File as text after every file, so
                ' it always reflects the count so far.
                MONITOR_Num_File = STATUS_N_File_Origine.ToString

                ' The FileInfo object itself is added, so the ListBox shows the text returned by
                ' its ToString.
                Main.RegistroListBox.Items.Add(fileInfo)
            Next
        Catch ex As Exception
            Main.RegistroListBox.Items.Add(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Displays Testo with the application title and returns the button the user pressed. The
    ''' DialogResult is cast to MsgBoxResult, whose values match for OK, Yes and No. Modalita
    ''' selects the style: 0 is information with OK, 1 is a question with Yes/No, 2 is an error with
    ''' OK, and any other value falls back to information with OK.
    ''' </summary>
    Public Function MESSAGE_BOX(ByVal Modalita As Byte, ByVal Testo As String, Optional ByVal Nome_Sub As String = "") As MsgBoxResult
        Dim Nome_Funzione As String = "{MESSAGE_BOX}"
        Dim StackSTR As String = ""

        Dim ID As Byte

        Dim STRING_01(6, 2) As String
        'Traduzioni per Variabile 0
        ID = 0
        STRING_01(0, ID) = "Notice"
        STRING_01(1, ID) = "Avviso"
        STRING_01(2, ID) = "Avis"
        STRING_01(3, ID) = "Hinweis"
        STRING_01(4, ID) = "Aviso"
        STRING_01(5, ID) = "Aviso prévio"
        STRING_01(6, ID) = "Примечание"
        'Traduzioni per Variabile 1
        ID += 1
        STRING_01(0, ID) = "Question"
        STRING_01(1, ID) = "Domanda"
        STRING_01(2, ID) = "Question"
        STRING_01(3, ID) = "Frage"
        STRING_01(4, ID) = "Pregunta"
        STRING_01(5, ID) = "Questão"
        STRING_01(6, ID) = "Вопрос"
        'Traduzioni per Variabile 2
        ID += 1
        STRING_01(0, ID) = "Error Message"
        STRING_01(1, ID) = "Messaggio di errore"
        STRING_01(2, ID) = "Message d'erreur"
        STRING_01(3, ID) = "Fehlermeldung"
        STRING_01(4, ID) = "Mensaje de error"
        STRING_01(5, ID) = "Mensagem de erro"
        STRING_01(6, ID) = "Сообщение об ошибке"


        ' When a routine name is given, it is prefixed and the whole text is upper-cased,
        ' including the caller's text. Example: Nome_Sub "Load" and Testo "File missing" produce
        ' "FN/SUB: LOAD", a blank line, then "FILE MISSING". An empty Nome_Sub leaves Testo
        ' unchanged.
        If Nome_Sub <> "" Then
            Testo = ("FN/Sub: " & Nome_Sub & vbCrLf & vbCrLf & Testo).ToUpper
        End If

        Select Case Modalita
            Case 0
                Return CType(MessageBox.Show(Testo, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information), MsgBoxResult)
            Case 1
                ' This is the only mode where the result can be Yes or No. Callers of the other
                ' modes receive OK.
                Return CType(MessageBox.Show(Testo, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question), MsgBoxResult)
            Case 2
                Return CType(MessageBox.Show(Testo, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error), MsgBoxResult)
            Case Else
                Return CType(MessageBox.Show(Testo, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information), MsgBoxResult)
        End Select
    End Function

    ''' <summary>
    ''' Re-applies the texts of every section in the language now held in OPZ_Linguaggio. Call it
    ''' after changing that value, so all forms switch together.
    ''' </summary>
    Public Sub TRADUCI_TUTTO()
        'conterrà la traduzione di tutti i messaggi e warnings
        TRADUCI_SEZ_JOB()
        TRADUCI_SEZ_CARTELLE()
        TRADUCI_SEZ_ESTENSIONI()
        TRADUCI_SEZ_COMANDI()
        TRADUCI_SEZ_STATUS()
        TRADUCI_SEZ_DIM()
        TRADUCI_SEZ_TIME()
        TRADUCI_SEZ_CHECKUP()
        TRADUCI_SEZ_SNIFFER()
        TRADUCI_SEZ_MENU()
        TRADUCI_SEZ_LED()
        TRADUCI_SEZ_PLANCIACOMANDI()
        TRADUCI_SEZ_REGISTRO()
        TRADUCI_SEZ_POTENZIAMENTI()
        TRADUCI_TRAYICON()

    End Sub

    ''' <summary>
    ''' Sets the tray icon tooltip and the labels shared by the mini monitor buttons and the tray
    ''' context menu. The tooltip text is the same in every language.
    ''' </summary>
    Public Sub TRADUCI_TRAYICON()
        Dim ID As Integer

        Dim STRING_01(6, 5) As String

        ID = 0
        STRING_01(0, ID) = "MoveBot" & ChrW(169) & "2020"
        STRING_01(1, ID) = "MoveBot" & ChrW(169) & "2020"
        STRING_01(2, ID) = "MoveBot" & ChrW(169) & "2020"
        STRING_01(3, ID) = "MoveBot" & ChrW(169) & "2020"
        STRING_01(4, ID) = "MoveBot" & ChrW(169) & "2020"
        STRING_01(5, ID) = "MoveBot" & ChrW(169) & "2020"
        STRING_01(6, ID) = "MoveBot" & ChrW(169) & "2020"
        ' NotifyIcon.Text has a length limit enforced by Windows Forms, so this string must stay
        ' short.
        Main.NotifyIcon1.Text = STRING_01(OPZ_Linguaggio, ID)

        ID = 0

        Dim STRING_02(6, 5) As String

        ID = 0
        STRING_02(0, ID) = "Exit"
        STRING_02(1, ID) = "Esci"
        STRING_02(2, ID) = "Sortir"
        STRING_02(3, ID) = "Beenden"
        STRING_02(4, ID) = "Salir"
        STRING_02(5, ID) = "Sair"
        STRING_02(6, ID) = "Выход"
        ' Column 0 is read directly and equals ID at this point. Context menu item 2 must be the
        ' exit entry, because the menu is addressed by position.
        MiniMonitorForm.Button3.Text = STRING_02(OPZ_Linguaggio, 0)
        Main.ContextMenuStrip1.Items(2).Text = STRING_02(OPZ_Linguaggio, 0)

        ID = 1
        STRING_02(0, ID) = "Hide"
        STRING_02(1, ID) = "Nascondi"
        STRING_02(2, ID) = "Masquer"
        STRING_02(3, ID) = "Verstecken"
        STRING_02(4, ID) = "Ocultar"
        STRING_02(5, ID) = "Ocultar"
        STRING_02(6, ID) = "Скрыть"
        MiniMonitorForm.Button2.Text = STRING_02(OPZ_Linguaggio, ID)
        ' Item 1 of the context menu receives the "Hide" label. Reordering the menu items would
        ' put the wrong labels on them.
        Main.ContextMenuStrip1.Items(1).Text = STRING_02(OPZ_Linguaggio, 1)

        ID = 2
        STRING_02(0, ID) = "Main"
        STRING_02(1, ID) = "Principale"
        STRING_02(2, ID) = "Principal"
        STRING_02(3, ID) = "Main"
        STRING_02(4, ID) = "Principal"
        STRING_02(5, ID) = "Principal"
        STRING_02(6, ID) = "Главное"
        MiniMonitorForm.Button1.Text = STRING_02(OPZ_Linguaggio, 2)
        ' Item 0 gets the "Main" label, matching Button1 of the mini monitor.
        Main.ContextMenuStrip1.Items(0).Text = STRING_02(OPZ_Linguaggio, 2)
    End Sub

    ''' <summary>
    ''' Sets one shared tooltip on every control that leads to unlocking features, then fills the
    ''' labels and buttons of UnlockForm and ImprovementsForm. Referencing these forms here touches
    ''' their default instances.
    ''' </summary>
    Public Sub TRADUCI_SEZ_POTENZIAMENTI()
        Dim ID = 0

        Dim STRING_01(6, 11) As String

        STRING_01(0, ID) = "Click here to find out how to activate or enhance new tools."
        STRING_01(1, ID) = "Fai clic qui per scoprire come attivare nuovi strumenti o potenziarli."
        STRING_01(2, ID) = "Cliquez ici pour découvrir comment activer ou améliorer de nouveaux outils."
        STRING_01(3, ID) = "Klicken Sie hier, um zu erfahren, wie Sie neue Tools aktivieren oder verbessern können."
        STRING_01(4, ID) = "Haga clic aquí para descubrir cómo activar o mejorar nuevas herramientas."
        STRING_01(5, ID) = "Clique aqui para descobrir como ativar ou aprimorar novas ferramentas."
        STRING_01(6, ID) = "Нажмите здесь, чтобы узнать, как активировать или улучшить новые инструменты."

        ' The same row is reused for the toolbar button, six picture boxes and two menu items, so
        ' all of them always show the identical hint.
        Main.ToolStripButton_UnLock.ToolTipText = STRING_01(OPZ_Linguaggio, ID)
        ' ToolTip_ALL must be the ToolTip component associated with these picture boxes.
        ' SetToolTip replaces any earlier text for each control.
        Main.ToolTip_ALL.SetToolTip(Main.PictureBox_EnableFolders, STRING_01(OPZ_Linguaggio, ID))
        Main.ToolTip_ALL.SetToolTip(Main.PictureBox_EnableCommand, STRING_01(OPZ_Linguaggio, ID))
        Main.ToolTip_ALL.SetToolTip(Main.PictureBox_EnableEXT, STRING_01(OPZ_Linguaggio, ID))
        Main.ToolTip_ALL.SetToolTip(Main.PictureBox_EnableDIM, STRING_01(OPZ_Linguaggio, ID))
        Main.ToolTip_ALL.SetToolTip(Main.PictureBox_EnableTimer, STRING_01(OPZ_Linguaggio, ID))
        Main.ToolTip_ALL.SetToolTip(Main.PictureBox_EnableSniffer, STRING_01(OPZ_Linguaggio, ID))

        Main.SbloccaAutoKillLOGToolStripMenuItem.ToolTipText = STRING_01(OPZ_Linguaggio, ID)

        Main.SbloccaLingueToolStripMenuItem.ToolTipText = STRING_01(OPZ_Linguaggio, ID)

        ' ID is reset because the second table starts its rows at 0 again. Each row is filled and
        ' then applied right away, so a control never reads a row that has not been populated yet.
        ID = 0
        Dim STRING_02(6, 11) As String

        ID = 0
        STRING_02(0, ID) = "Copy and paste the Activation Code that was sent to you and valid only for this Computer. Use the same email address with which you sent your requests."
        STRING_02(1, ID) = "Copia e incolla il Codice di Attivazione che ti è stato inviato e valido soltanto per questo Computer. Usa lo stesso indirizzo email con cui hai inviato le tue richieste."
        STRING_02(2, ID) = "Copiez et collez le code d'activation qui vous a été envoyé et valide uniquement pour cet ordinateur. Utilisez la même adresse e-mail avec laquelle vous avez envoyé vos demandes."
        STRING_02(3, ID) = "Kopieren Sie den Aktivierungscode, der an Sie gesendet wurde und nur für diesen Computer gültig ist, und fügen Sie ihn ein. Verwenden Sie dieselbe E-Mail-Adresse, mit der Sie Ihre Anfragen gesendet haben."
        STRING_02(4, ID) = "Copie y pegue el Código de activación que se le envió y válido solo para esta computadora. Use la misma dirección de correo electrónico con la que envió sus solicitudes."
        STRING_02(5, ID) = "Copie e cole o Código de Ativação que foi enviado a você e válido apenas para este Computador. Use o mesmo endereço de e-mail com o qual você enviou suas solicitações."
        STRING_02(6, ID) = "Скопируйте и вставьте код активации, который был отправлен вам и действителен только для этого компьютера. Используйте тот же адрес электронной почты, с которого вы отправили свои запросы."

        ' The instruction text appears on two forms, so both change language together.
        UnlockForm.Label16.Text = STRING_02(OPZ_Linguaggio, ID)
        ImprovementsForm.Label19.Text = STRING_02(OPZ_Linguaggio, ID)

        ID += 1
        STRING_02(0, ID) = "Your UIC:"
        STRING_02(1, ID) = "Il tuo UIC:"
        STRING_02(2, ID) = "Votre UIC:"
        STRING_02(3, ID) = "Ihre UIC:"
        STRING_02(4, ID) = "Tu UIC:"
        STRING_02(5, ID) = "Sua UIC:"
        STRING_02(6, ID) = "Ваш UIC:"
        ' From here on, each row maps to exactly one control on UnlockForm. Adding a row between
        ' the existing ones shifts every later ID.
        UnlockForm.Label1.Text = STRING_02(OPZ_Linguaggio, ID)

        ID += 1
        STRING_02(0, ID) = "Your email:"
        STRING_02(1, ID) = "La tua email:"
        STRING_02(2, ID) = "Votre email:"
        STRING_02(3, ID) = "Ihre E-Mail:"
        STRING_02(4, ID) = "Su correo electrónico:"
        STRING_02(5, ID) = "O seu email:"
        STRING_02(6, ID) = "Ваш электронный адрес:"
        UnlockForm.Label2.Text = STRING_02(OPZ_Linguaggio, ID)

        ID += 1
        STRING_02(0, ID) = "Your Activation Code:"
        STRING_02(1, ID) = "Il tuo Codice di Attivazione:"
        STRING_02(2, ID) = "Votre code d'activation:"
        STRING_02(3, ID) = "Ihr Aktivierungscode:"
        STRING_02(4, ID) = "Tu código de activación:"
        STRING_02(5, ID) = "Seu código de ativação:"
        STRING_02(6, ID) = "Ваш код активации:"
        UnlockForm.Label3.Text = STRING_02(OPZ_Linguaggio, ID)

        ID += 1
        STRING_02(0, ID) = "Number of computers that can be activated:"
        STRING_02(1, ID) = "Numero di computer attivabili:"
        STRING_02(2, ID) = "Nombre d'ordinateurs pouvant être activés:"
        STRING_02(3, ID) = "Anzahl der aktivierten Computer:"
        STRING_02(4, ID) = "Número de ordenadores activados:"
        STRING_02(5, ID) = "Número de computadores que podem ser ativados:"
        STRING_02(6, ID) = "Количество компьютеров, которые можно активировать:"
        UnlockForm.Label6.Text = STRING_02(OPZ_Linguaggio, ID)

        ID += 1
        STRING_02(0, ID) = "Validate"
        STRING_02(1, ID) = "Convalida"
        STRING_02(2, ID) = "Valider"
        STRING_02(3, ID) = "Überprüfen"
        STRING_02(4, ID) = "Validar"
        STRING_02(5, ID) = "Validar"
        STRING_02(6, ID) = "Подтвердить"
        UnlockForm.Button1.Text = STRING_02(OPZ_Linguaggio, ID)

        ID += 1
        STRING_02(0, ID) = "Exit"
        STRING_02(1, ID) = "Esci"
        STRING_02(2, ID) = "Sortir"
        STRING_02(3, ID) = "Beenden"
        STRING_02(4, ID) = "Salir"
        STRING_02(5, ID) = "Sair"
        STRING_02(6, ID) = "Выход"
        ' Uses its own row, a copy of the exit texts in TRADUCI_TRAYICON. Changing one table does
        ' not affect the other.
        UnlockForm.Button2.Text = STRING_02(OPZ_Linguaggio, ID)

    End Sub

End Module
