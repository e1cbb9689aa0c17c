' Manages the licence-acceptance flow and holds shared helpers for the main module. When the
' licence is accepted, the chosen-language text is written to the file at Lic_Path and the main
' window is released. When it is refused, job and option settings are saved and the process ends.
' Every localized table is a two-dimensional array whose first index is the language, 0 to 6, in
' the order English, Italian, French, German, Spanish, Portuguese, Russian, which is also the
' order SHOW_LNG uses. The remaining routines convert between number bases, strip punctuation,
' send the main window to the tray and prepare the enhancement-code messages.
Imports System.IO

Partial Module Commons

    ' *----------------------------------------------------------------
    ' * VARIABLES
    ' *----------------------------------------------------------------

#Region "SUBROUTINE: GESTIONE LICENZA DI USO"
    ''' <summary>
    ''' Builds four localized strings, rewrites the licence file with them and then releases the
    ''' main window. Every lookup uses OPZ_Linguaggio as the first index, so a value outside 0 to 6
    ''' raises IndexOutOfRangeException before the file is touched.
    ''' </summary>
    Public Sub ACCEPT_LICENCE()
        ' This is a constant True, so the entry log line below is always written; changing it to
        ' False silences that line without removing the call.
        Const Verboso As Boolean = True

        Dim st = New StackTrace()
        ' Frame 0 is this method itself, so fn is the declaring type's full name with dots turned
        ' into "->" plus the method name; for a root namespace App it gives
        ' "{App->Commons->ACCEPT_LICENCE}". The same pattern tags the log lines of the other
        ' routines here.
        Dim fn As String = "{" & Replace(st.GetFrame(0).GetMethod().ReflectedType.ToString(), ".", "->") & "->" & st.GetFrame(0).GetMethod().Name.ToString & "}"
        If Verboso Then
            SEZ_LOG.SUBROUTINE(fn & " (" & SHOW_LNG() & ") ")
        End If

        ' Recupero il testo della licenza
        Dim LCZ_Buffer() As String = My.Resources.LCZ.ToString.Split("#"c)
        ' LICENZA(language, kind) uses kind 0 for the licence body, 1 for the header, 2 for the
        ' checkbox caption and 3 for the acceptance sentence. The resource split on '#' must yield
        ' at least seven segments in language order, or the reads below throw
        ' IndexOutOfRangeException.
        Dim LICENZA(6, 3) As String
        Dim i As Integer = 0

        ' RECUPERO LICENZA D'USO
        i = 0
        ' Segment n of the resource becomes the body for language n, so a '#' inside any
        ' translation would shift every later language by one.
        LICENZA(0, i) = LCZ_Buffer(0)    ' --- ENGLISH ---
        LICENZA(1, i) = LCZ_Buffer(1)    ' --- ITALIANO ---
        LICENZA(2, i) = LCZ_Buffer(2)    ' --- FRANCAIS ---
        LICENZA(3, i) = LCZ_Buffer(3)    ' --- DEUTSCHE ---
        LICENZA(4, i) = LCZ_Buffer(4)    ' --- ESPANOL ---
        LICENZA(5, i) = LCZ_Buffer(5)    ' --- PORTUGUES ---
        LICENZA(6, i) = LCZ_Buffer(6)    ' --- РҰССКИЙ ---

        ' RECUPERO TESTATA
        i = 1
        ' Rows 1 to 3 are literals in the code; only row 0 comes from the resource.
        LICENZA(0, i) = "User license"               ' --- ENGLISH ---
        LICENZA(1, i) = "Licenza d'uso"              ' --- ITALIANO ---
        LICENZA(2, i) = "Licence d'utilisation"      ' --- FRANCAIS ---
        LICENZA(3, i) = "Nutzungslizenz"             ' --- DEUTSCHE ---
        LICENZA(4, i) = "Licencia de uso"            ' --- ESPANOL ---
        LICENZA(5, i) = "Licença de uso"             ' --- PORTUGUES ---
        LICENZA(6, i) = "Лицензия на использование" ' --- РҰССКИЙ ---

        ' RECUPERO CHECKBOX ACCEPT
        i = 2
        LICENZA(0, i) = "I accept the conditions"           ' --- ENGLISH ---
        LICENZA(1, i) = "Accetto le condizioni"             ' --- ITALIANO ---
        LICENZA(2, i) = "J'accepte les conditions"          ' --- FRANCAIS ---
        LICENZA(3, i) = "Ich akzeptiere die Bedingungen"    ' --- DEUTSCHE ---
        LICENZA(4, i) = "Acepto las condiciones"            ' --- ESPANOL ---
        LICENZA(5, i) = "Eu aceito as condições"            ' --- PORTUGUES ---
        LICENZA(6, i) = "Я принимаю условия"                ' --- РҰССКИЙ ---

        ' RECUPERO LOG MESSAGE 
        i = 3
        ' Row 3 is both printed into the licence file and sent to the log, so both record the same
        ' wording.
        LICENZA(0, i) = "I have read and accepted the conditions written in the license for use."                      ' --- ENGLISH ---
        LICENZA(1, i) = "Ho letto e accettato le condizioni scritte nella licenza l'uso."                              ' --- ITALIANO ---
        LICENZA(2, i) = "J'ai lu et accepté les conditions écrites dans la licence d'utilisation."                     ' --- FRANCAIS ---
        LICENZA(3, i) = "Ich habe die in der Lizenz angegebenen Nutzungsbedingungen gelesen und akzeptiert."           ' --- DEUTSCHE ---
        LICENZA(4, i) = "He leído y acepto las condiciones escritas en la licencia de uso."                            ' --- ESPANOL ---
        LICENZA(5, i) = "Li e aceito as condições escritas na licença de uso."                                         ' --- PORTUGUES ---
        LICENZA(6, i) = "Я прочитал и принял условия, изложенные в лицензии на использование."                         ' --- РҰССКИЙ ---

        ' RECUPERO CHECKBOX ACCEPT
        Licence_Form.CheckBox1.Text = LICENZA(OPZ_Linguaggio, 2)

        ' AZZERO LICENZA DI USO
        FileOpen(33, Lic_Path, OpenMode.Output)

        ' The file was opened in Output mode just above, which creates or truncates Lic_Path, so
        ' each acceptance replaces the earlier record instead of appending to it.
        Call SEZ_LOG.LINE("━"c, 60, 0)
        ' INTESTAZIONE --------------------------------------
        Print(33, LICENZA(OPZ_Linguaggio, 1))
        ' Print adds no line terminator of its own, so every field is followed by an explicit
        ' vbCrLf; the file holds header, body, timestamp and sentence on separate lines.
        Print(33, vbCrLf)

        Print(33, LICENZA(OPZ_Linguaggio, 0))
        Print(33, vbCrLf)

        ' Now.ToString formats with the current culture, so the stamp's layout depends on the
        ' machine's regional settings.
        Print(33, Now.ToString())
        Print(33, vbCrLf)

        ' The final sentence gets no trailing vbCrLf, so the file ends without a newline.
        Print(33, LICENZA(OPZ_Linguaggio, 3))
        SEZ_LOG.WRITE("✔ " & LICENZA(OPZ_Linguaggio, 3))
        Call SEZ_LOG.LINE("━"c, 60, 0)

        ' Closing releases file number 33; until then another FileOpen cannot use that number.
        FileClose(33)

        ' Sblocca Main Form
        Licence_Form.TopMost = False
        ' TopMost is cleared before the panels are switched back on, so the licence form no longer
        ' stays above the main window it is handing control back to.
        Call ALL_PANEL_OnOFF(True)

        ' Chiude la License Form
        Licence_Form.Close()

    End Sub
    ' ##########################################################################################################################
    Public Sub EXIT_LICENCE(ByVal language As Byte)

        ' Elabora stack e contesto
        Dim st = New StackTrace()
        ' Runs when the licence is refused. It shows the localized notice, persists job and option
        ' settings, logs a farewell banner, waits two seconds and ends the process. The language
        ' comes in as a parameter instead of from OPZ_Linguaggio and must be 0 to 6.
        Dim fn As String = "{" & Replace(st.GetFrame(0).GetMethod().ReflectedType.ToString(), ".", "->") & "->" & st.GetFrame(0).GetMethod().Name.ToString & "}"
        SEZ_LOG.SUBROUTINE(fn)

        ' -------------------------------------------------------------------------------------
        ' Definisce la messagebox che verrà mostrata nei confronti del possessore della licenza
        Dim LICENZA(6, 3) As String
        Dim i As Integer = 0
        i = 0
        ' Only column 0 of this 7 by 4 table is filled; the other columns stay Nothing and are
        ' never read.
        LICENZA(0, i) = "To use the program you must accept the user license."               ' --- ENGLISH ---
        LICENZA(1, i) = "Per usare il programma devi accettare la licenza d'uso."            ' --- ITALIANO ---
        LICENZA(2, i) = "Pour utiliser le programme, vous devez accepter la licence utilisateur."     ' --- FRANCAIS ---
        LICENZA(3, i) = "Um das Programm nutzen zu können, müssen Sie die Benutzerlizenz akzeptieren." ' --- DEUTSCHE ---
        LICENZA(4, i) = "Para usar el programa debe aceptar la licencia de usuario."      ' --- ESPANOL ---
        LICENZA(5, i) = "Para usar o programa, você deve aceitar a licença do usuário."       ' --- PORTUGUES ---
        LICENZA(6, i) = "Для использования программы вы должны принять пользовательскую лицензию."              ' --- РҰССКИЙ ---

        ' Show messages information
        Call MSGBOX_SHOW_INFO(LICENZA(language, 0), 1)

        ' con questo metodo ridefinisco il file JOB a seconda di come l'utente ha settato le varie lingue
        Call SEZ_JOB.SET_VAR(False, "")

        ' After set variable new position and other reset, SAVE JOB FILE
        Call SEZ_JOB.SAVE("")

        ' Salvo il file delle opzioni del programma
        Call SEZ_OPZ.SAVE(False)

        ' These plain log lines form a banner. They are written after the saves, so the log shows
        ' the settings were stored before the exit.
        SEZ_LOG.WRITE("    ______     ________      ______     ________ ")
        SEZ_LOG.WRITE("   |  _ \ \   / /  ____|    |  _ \ \   / /  ____|")
        SEZ_LOG.WRITE("   | |_) \ \_/ /| |__       | |_) \ \_/ /| |__")
        SEZ_LOG.WRITE("   |  _ < \   / |  __|      |  _ < \   / |  __|")
        SEZ_LOG.WRITE("   | |_) | | |  | |____     | |_) | | |  | |____")
        SEZ_LOG.WRITE("   |____/  |_|  |______|    |____/  |_|  |______|")
        SEZ_LOG.WRITE("")
        SEZ_LOG.LINE("━"c, 60, 0)

        ' Attendo 2 secondi:
        Call TIME_SLEEP(2000)

        ' -------------------------------------------------------------------------------------
        ' Pulisco, CHIUDO FORM E RICHIUDO L'APPLICAZIONE:
        Main.NotifyIcon1.Dispose()
        ' End stops the process at once without disposing objects or raising form closing events.
        ' The tray icon is disposed first so it does not stay drawn in the notification area, then
        ' Main; any work added after End would never run.
        Main.Dispose()

        End

    End Sub
    ' ##########################################################################################################################
    Public Sub HIDE_LICENCE()

        ' Elabora stack e contesto
        Dim st = New StackTrace()
        ' Hides the licence panel and closes the form without writing any licence file, then gives
        ' control back to the main window the same way ACCEPT_LICENCE does, by clearing TopMost
        ' and switching the panels on.
        Dim fn As String = "{" & Replace(st.GetFrame(0).GetMethod().ReflectedType.ToString(), ".", "->") & "->" & st.GetFrame(0).GetMethod().Name.ToString & "}"
        SEZ_LOG.SUBROUTINE(fn)

        ' HIDE LICENCE Form
        Licence_Form.GroupBox_Licence.Dock = DockStyle.None
        Licence_Form.GroupBox_Licence.Visible = False

        ' Chiude la License Form
        Licence_Form.Close()

        ' Riaccende Main Form
        Licence_Form.TopMost = False
        ' The panels are re-enabled here because this path skips ACCEPT_LICENCE, which would
        ' otherwise do it.
        Call ALL_PANEL_OnOFF(True)

        ' Chiude la License Form
        Licence_Form.Close()

    End Sub
#End Region


#Region "FUNZIONI DI UTILITA'"
    ''' <summary>
    ''' Blocks the calling thread for the given time. The Object argument is bound late to Sleep's
    ''' Integer overload, so it must be numeric, and a negative value other than -1 throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Public Sub TIME_SLEEP(ByVal MilliSecondi As Object)
        System.Threading.Thread.Sleep(MilliSecondi)
    End Sub
    ' ##########################################################################################################################
    Public Function SHOW_LNG() As String
        ' Names follow the same index order as every localized table here. A value outside 0 to 6
        ' returns an error text instead of throwing, so this lookup alone tolerates a bad
        ' OPZ_Linguaggio.
        Select Case OPZ_Linguaggio
            Case 0
                Return "English"
            Case 1
                Return "Italiano"
            Case 2
                Return "Français"
            Case 3
                Return "Deutsch"
            Case 4
                Return "Español"
            Case 5
                Return "Português"
            Case 6
                Return "Русский"
            Case Else
                Return "Error Language Select"
        End Select
    End Function
    ' ##########################################################################################################################
    Public Function _BIT_to_BYTE(ByVal _BitSeries As String, ByVal Num_Bit As Byte) As ULong
        ' Reads the string as bits with the first character as bit 0, the least significant. For
        ' example, "110" with Num_Bit 3 gives bit 0 adding 1, bit 1 adding 2 and bit 2 adding
        ' nothing, for a result of 3.
        Dim Result As ULong = 0
        ' Characters past Num_Bit are cut off first. Positions past the end yield "" from Mid, and
        ' Val("") is 0, so a short string acts as if padded with zeros. Num_Bit 0 returns 0.
        If _BitSeries.Length > Num_Bit Then _BitSeries = Left(_BitSeries, Num_Bit)
        Dim Bit As Byte = 0
        For i As Integer = 0 To Num_Bit - 1
            ' Val reads a non-digit as 0, and any nonzero digit counts as a set bit; "5" weighs
            ' the same as "1".
            Bit = CByte(Val(Mid(_BitSeries, i + 1, 1)))
            ' 2 ^ i is a Double, so the sum is formed in Double and converted back with CULng.
            If Bit <> 0 Then Result = CULng(Result + 2 ^ i)
        Next
        Return Result
    End Function
    ' ##########################################################################################################################
    Public Function Dec2Oct(ByVal Decimal_Number As Long) As String

        ' Elabora stack e contesto
        Dim st = New StackTrace()
        Dim fn As String = "{" & Replace(st.GetFrame(0).GetMethod().ReflectedType.ToString(), ".", "->") & "->" & st.GetFrame(0).GetMethod().Name & "}"

        ' Converts by repeated division, prepending each remainder mod 8. For 100, the remainders
        ' are 4 (quotient 12), then 4 (quotient 1), then 1 (quotient 0), giving "144". The Do ...
        ' Loop While form runs once for 0, so 0 returns "0" instead of "".
        Dim Result As String = ""
        Dim Remainder As Long = 0
        Try
            ' The sign is dropped here. Math.Abs raises OverflowException for Long.MinValue; the
            ' Catch shows the error dialog and the still-empty Result is returned.
            Decimal_Number = Math.Abs(Decimal_Number)
            Do
                Remainder = Decimal_Number Mod 8
                Result = CStr(Remainder) & Result
                Decimal_Number = Decimal_Number \ 8
            Loop While Decimal_Number > 0
        Catch ex As Exception
            Call MSGBOX_SHOW_ERROR(ex, fn, Err.Number, True)
        End Try
        Return Result

    End Function
    ' ##########################################################################################################################
    Public Function Oct2Dec(ByVal Octal_Number As String) As Long

        ' Elabora stack e contesto
        Dim st = New StackTrace()
        Dim fn As String = "{" & Replace(st.GetFrame(0).GetMethod().ReflectedType.ToString(), ".", "->") & "->" & st.GetFrame(0).GetMethod().Name & "}"

        ' Walks the digits from right to left, weighting each one by 8 to the power of its
        ' distance from the end. For "144", that is 4×1 = 4, then 4×8 = 32 for a total of 36, then
        ' 1×64 for 100. An empty string returns 0.
        Dim Digit As Integer = 0
        Dim Result As Long = 0
        Try
            For i As Integer = Len(Octal_Number) To 1 Step -1
                ' A non-digit character makes CInt throw; the Catch reports it, and the total
                ' built from the digits to its right is returned. Digits 8 and 9 are weighted like
                ' any other digit.
                Digit = CInt(Mid(Octal_Number, i, 1))
                ' 8 ^ n is a Double, so the running sum is converted back to Long with CLng on
                ' each step.
                Result = CLng(Digit * 8 ^ (Octal_Number.Length - i) + Result)
            Next
        Catch ex As Exception
            Call MSGBOX_SHOW_ERROR(ex, fn, Err.Number, True)
        End Try
        Return Result

    End Function
    ' ##########################################################################################################################
    Public Function _ClearString(ByVal strIn As String) As String
        ' Every occurrence of each listed character is deleted, then Trim removes leading and
        ' trailing spaces. Letters, digits, hyphens and inner spaces survive, so "a.b, c!" becomes
        ' "ab c".
        Dim BadChars() As Char = {","c, "%"c, "/"c, "'"c, "."c, "("c, ")"c, ";"c, "!"c, "+"c, "^"c, "&"c, "\"c, "?"c, "]"c, "["c, "{"c, "}"c, "="c, "|"c, ":"c, "_"c, "@"c, "~"c}
        For Each c As Char In BadChars
            strIn = Replace(strIn, CStr(c), "")
        Next
        Return Trim(strIn)
    End Function
    ' ##########################################################################################################################
    Public Function IntToBin(ByVal filevalue As Integer) As String
        ' A BitArray built from one Integer holds its 32 bits least significant first. The string
        ' is therefore written from the low bit to the high bit and then cut to 11 characters: 5
        ' gives "10100000000", and -1, being all ones in two's complement, gives eleven 1s.
        Dim Values() As Integer = {filevalue}
        Dim Bits As New BitArray(Values)
        Dim Result As String = ""
        For i As Integer = 0 To Bits.Count - 1
            If Not Bits(i) Then
                Result &= "0"
            Else
                Result &= "1"
            End If
        Next
        Return Left(Result, 11)
    End Function
    ' ##########################################################################################################################
    Public Sub PUT_IN_TRAYBAR(Optional ByVal Verboso As Boolean = True, Optional ByVal ShowBallon As Boolean = True)

        ' Elabora stack e contesto
        Dim st = New StackTrace()
        ' Sends the main window to the notification area. The tray icon is shown first so the
        ' program stays reachable, then the window is minimized and hidden, and a balloon with the
        ' localized notice appears when ShowBallon is True. Both flags default to True.
        Dim fn As String = "{" & Replace(st.GetFrame(0).GetMethod().ReflectedType.ToString(), ".", "->") & "->" & st.GetFrame(0).GetMethod().Name & "}"
        If Verboso Then SEZ_LOG.SUBROUTINE(fn)

        Dim i As Integer = 0
        ' MSG holds one tray notice per language in column 0, picked with OPZ_Linguaggio.
        Dim MSG(6, 0) As String
        i = 0
        MSG(0, i) = "MoveBot©2020 is located in the systray."                       ' --- ENGLISH ---
        MSG(1, i) = "MoveBot©2020 si trova nella systray."                          ' --- ITALIANO ---
        MSG(2, i) = "MoveBot©2020 est situé dans le systray."                       ' --- FRANCAIS ---
        MSG(3, i) = "MoveBot©2020 ist im Systray befindet."                         ' --- DEUTSCHE ---
        MSG(4, i) = "MoveBot©2020 se encuentra en la bandeja del sistema."          ' --- ESPANOL ---
        MSG(5, i) = "MoveBot©2020 está localizado na bandeja do sistema."           ' --- PORTUGUES ---
        MSG(6, i) = "MoveBot©2020 находится в системной панели."                    ' --- РҰССКИЙ ---

        ' Showing the icon before hiding Main keeps a way back to the program on screen at every
        ' moment.
        Main.NotifyIcon1.Visible = True
        Main.WindowState = FormWindowState.Minimized
        ' A hidden window has no taskbar button. ShowInTaskbar stays as it is: under Mono setting it
        ' recreates the window, which then shows again (or hangs while it is being shown).
        Main.Visible = False
        ' The text is MSG(OPZ_Linguaggio, 0), so an out-of-range language throws here. The title
        ' is Application.ProductName, and 500 is the requested display time in milliseconds.
        If ShowBallon Then Main.NotifyIcon1.ShowBalloonTip(500, Application.ProductName, MSG(OPZ_Linguaggio, 0), ToolTipIcon.Info)

    End Sub
#End Region


#Region "INPUT VALIDATOR PER CODICE POTENZIAMENTO"
    Public Function CODE_VALIDATOR(Optional ByVal Verboso As Boolean = True) As Object

        ' Elabora stack e contesto
        Dim st = New StackTrace()
        ' Fills the localized enhancement-code messages and reads two code lines from
        ' CODEXPATHFILE when that file exists. It logs identifying lines, then calls
        ' TRADUCI_SEZ_POTENZIAMENTI and returns 0 boxed as Object.
        Dim fn As String = "{" & Replace(st.GetFrame(0).GetMethod().ReflectedType.ToString(), ".", "->") & "->" & st.GetFrame(0).GetMethod().Name.ToString & "}"
        If Verboso Then SEZ_LOG.SUBROUTINE(fn)

        ' Messaggi -------------------------------------------------------------------------------------------
        Dim ST_MSG(6, 99) As String
        ' ST_MSG rows are sparse. Rows 0 and 1 are the acceptance results, 11 to 21 describe
        ' individual codes and 30 is a label; every other row of the 100 stays Nothing.
        Dim i As Integer = 0

        i = 0
        ST_MSG(0, i) = "Code accepted."    ' --- ENGLISH ---
        ST_MSG(1, i) = "Codice accettato." ' --- ITALIANO ---
        ST_MSG(2, i) = "Code accepté."     ' --- FRANCAIS ---
        ST_MSG(3, i) = "Code akzeptiert."  ' --- DEUTSCHE ---
        ST_MSG(4, i) = "Código aceptado." ' --- ESPANOL ---
        ST_MSG(5, i) = "Código aceito."   ' --- PORTUGUES ---
        ST_MSG(6, i) = "Код принят."       ' --- РҰССКИЙ ---

        ' Incrementing from 0 puts the rejection text in row 1, next to the acceptance text.
        i += 1
        ST_MSG(0, i) = "Code not accepted."    ' --- ENGLISH ---
        ST_MSG(1, i) = "Codice non accettato." ' --- ITALIANO ---
        ST_MSG(2, i) = "Code non  accepté."     ' --- FRANCAIS ---
        ST_MSG(3, i) = "Code nicht akzeptiert."  ' --- DEUTSCHE ---
        ST_MSG(4, i) = "Código no aceptado." ' --- ESPANOL ---
        ST_MSG(5, i) = "Código não aceito." ' --- PORTUGUES ---
        ST_MSG(6, i) = "Код не принят."       ' --- РҰССКИЙ ---


        'BUSINESS:
        i = 11
        ' From here on, i is set to fixed numbers instead of being incremented, so each
        ' description keeps its row no matter what is added before it.
        ST_MSG(0, i) = "Code  : MVBT2020.01 - Possibility to set up to 99 source folders."    ' --- ENGLISH ---
        ST_MSG(1, i) = "Codice: MVBT2020.01 - Possibilità di impostare fino a 99 cartelle di origine."       ' --- ITALIANO ---
        ST_MSG(2, i) = "Code  : MVBT2020.01 - Possibilité de configurer jusqu'à 99 dossiers sources."       ' --- FRANCAIS ---
        ST_MSG(3, i) = "Code  : MVBT2020.01 - Möglichkeit, bis zu 99 Quellordner einzurichten."        ' --- DEUTSCHE ---
        ST_MSG(4, i) = "Código: MVBT2020.01 - Posibilidad de configurar hasta 99 carpetas de origen."  ' --- ESPANOL ---
        ST_MSG(5, i) = "Código: MVBT2020.01 - Possibilidade de configurar até 99 pastas de origem."       ' --- PORTUGUES ---
        ST_MSG(6, i) = "Код   : MVBT2020.01 - Включить команду «Выполнить»."              ' --- РҰССКИЙ ---

        i = 12
        ST_MSG(0, i) = "Code  : MVBT2020.02 - Enable 'Run' command."    ' --- ENGLISH ---
        ST_MSG(1, i) = "Codice: MVBT2020.02 - Abilitazione comando 'Esegui'."       ' --- ITALIANO ---
        ST_MSG(2, i) = "Code  : MVBT2020.02 - Activer la commande 'Exécuter'."       ' --- FRANCAIS ---
        ST_MSG(3, i) = "Code  : MVBT2020.02 - Aktivieren Sie den Befehl 'Ausführen'."        ' --- DEUTSCHE ---
        ST_MSG(4, i) = "Código: MVBT2020.02 - Habilite el comando 'Ejecutar'."  ' --- ESPANOL ---
        ST_MSG(5, i) = "Código: MVBT2020.02 - Ative o comando 'Executar'."       ' --- PORTUGUES ---
        ST_MSG(6, i) = "Код   : MVBT2020.02 - Возможность установки до 99 исходных папок."              ' --- РҰССКИЙ ---

        i = 13
        ST_MSG(0, i) = "Code  : MVBT2020.03 - Complete management of file extensions."    ' --- ENGLISH ---
        ST_MSG(1, i) = "Codice: MVBT2020.03 - Gestione completa delle estensioni dei file."       ' --- ITALIANO ---
        ST_MSG(2, i) = "Code  : MVBT2020.03 - Gestion complète des extensions de fichiers."       ' --- FRANCAIS ---
        ST_MSG(3, i) = "Code  : MVBT2020.03 - Komplette Verwaltung der Dateierweiterungen."        ' --- DEUTSCHE ---
        ST_MSG(4, i) = "Código: MVBT2020.03 - Gestión completa de extensiones de archivo."  ' --- ESPANOL ---
        ST_MSG(5, i) = "Código: MVBT2020.03 - Gerenciamento completo de extensões de arquivo."       ' --- PORTUGUES ---
        ST_MSG(6, i) = "Код   : MVBT2020.03 - Полное управление расширениями файлов."              ' --- РҰССКИЙ ---

        i = 14
        ST_MSG(0, i) = "Code  : MVBT2020.04 - Complete management of file sizes."    ' --- ENGLISH ---
        ST_MSG(1, i) = "Codice: MVBT2020.04 - Gestione completa delle dimensioni dei file."       ' --- ITALIANO ---
        ST_MSG(2, i) = "Code  : MVBT2020.04 - Gestion complète de la taille des fichiers."       ' --- FRANCAIS ---
        ST_MSG(3, i) = "Code  : MVBT2020.04 - Komplette Verwaltung der Dateigrößen."        ' --- DEUTSCHE ---
        ST_MSG(4, i) = "Código: MVBT2020.04 - Gestión completa de tamaños de archivo."  ' --- ESPANOL ---
        ST_MSG(5, i) = "Código: MVBT2020.04 - Gerenciamento completo de tamanhos de arquivo."       ' --- PORTUGUES ---
        ST_MSG(6, i) = "Код   : MVBT2020.04 - Полное управление размерами файлов."              ' --- РҰССКИЙ ---

        i = 15
        ST_MSG(0, i) = "Code  : MVBT2020.05 - Complete management of the Times, Dates and Timers section."    ' --- ENGLISH ---
        ST_MSG(1, i) = "Codice: MVBT2020.05 - Gestione completa della sezione Tempi, Date e Timer."      ' --- ITALIANO ---
        ST_MSG(2, i) = "Code  : MVBT2020.05 - Gestion complète de la section Horaires, dates et minuteries."      ' --- FRANCAIS ---
        ST_MSG(3, i) = "Code  : MVBT2020.05 - Komplette Verwaltung des Abschnitts Zeiten, Daten und Timer."        ' --- DEUTSCHE ---
        ST_MSG(4, i) = "Código: MVBT2020.05 - Gestión completa de la sección de tiempos, fechas y temporizadores."    ' --- ESPANOL ---
        ST_MSG(5, i) = "Código: MVBT2020.05 - Gerenciamento completo da seção Horários, datas e cronômetros."       ' --- PORTUGUES ---
        ST_MSG(6, i) = "Код   : MVBT2020.05 - Полное управление разделом Times, Dates and Timers."              ' --- РҰССКИЙ ---

        i = 16
        ST_MSG(0, i) = "Code  : MVBT2020.06 - Complete management of SNIFFER mode."    ' --- ENGLISH ---
        ST_MSG(1, i) = "Codice: MVBT2020.06 - Gestione completa della modalità SNIFFER."       ' --- ITALIANO ---
        ST_MSG(2, i) = "Code  : MVBT2020.06 - Gestion complète du mode SNIFFER."       ' --- FRANCAIS ---
        ST_MSG(3, i) = "Code  : MVBT2020.06 - Vollständige Verwaltung des SNIFFER-Modus."        ' --- DEUTSCHE ---
        ST_MSG(4, i) = "Código: MVBT2020.06 - Gestión completa del modo SNIFFER."  ' --- ESPANOL ---
        ST_MSG(5, i) = "Código: MVBT2020.06 - Gerenciamento completo do modo SNIFFER."       ' --- PORTUGUES ---
        ST_MSG(6, i) = "Код   : MVBT2020.06 - ППолное управление режимом SNIFFER."              ' --- РҰССКИЙ ---

        i = 17
        ST_MSG(0, i) = "Code  : MVBT2020.07 - Load / Save customized JOB files."    ' --- ENGLISH ---
        ST_MSG(1, i) = "Codice: MVBT2020.07 - Caricare/Salvare files JOB personalizzati."       ' --- ITALIANO ---
        ST_MSG(2, i) = "Code  : MVBT2020.07 - Charger / Enregistrer des fichiers JOB personnalisés."       ' --- FRANCAIS ---
        ST_MSG(3, i) = "Code  : MVBT2020.07 - Laden / Speichern von benutzerdefinierten JOB-Dateien."        ' --- DEUTSCHE ---
        ST_MSG(4, i) = "Código: MVBT2020.07 - Cargar / Guardar archivos JOB personalizados."  ' --- ESPANOL ---
        ST_MSG(5, i) = "Código: MVBT2020.07 - Carregar / Salvar arquivos JOB personalizados."       ' --- PORTUGUES ---
        ST_MSG(6, i) = "Код   : MVBT2020.07 - Загрузить / сохранить настроенные файлы JOB."              ' --- РҰССКИЙ ---

        i = 18
        ST_MSG(0, i) = "Code  : MVBT2020.08 - Enable Autokill Log File and Translation in all languages (EN-IT-FR-DE-ES-PT-RU)."    ' --- ENGLISH ---
        ST_MSG(1, i) = "Codice: MVBT2020.08 - Abilitazione Autokill Log File e Traduzione in tutte le lingue (EN-IT-FR-DE-ES-PT-RU)."       ' --- ITALIANO ---
        ST_MSG(2, i) = "Code  : MVBT2020.08 - Activer le fichier journal Autokill et la traduction dans toutes les langues (EN-IT-FR-DE-ES-PT-RU)."       ' --- FRANCAIS ---
        ST_MSG(3, i) = "Code  : MVBT2020.08 - Aktivieren Sie die Autokill-Protokolldatei und die Übersetzung in allen Sprachen (EN-IT-FR-DE-ES-PT-RU)."        ' --- DEUTSCHE ---
        ST_MSG(4, i) = "Código: MVBT2020.08 - Habilite Autokill Log File y Translation en todos los idiomas (EN-IT-FR-DE-ES-PT-RU)."  ' --- ESPANOL ---
        ST_MSG(5, i) = "Código: MVBT2020.08 - Ative o arquivo de log de autokill e a tradução em todos os idiomas (EN-IT-FR-DE-ES-PT-RU)."       ' --- PORTUGUES ---
        ST_MSG(6, i) = "Код   : MVBT2020.08 - Включить файл журнала Autokill и его перевод на всех языках (EN-IT-FR-DE-ES-PT-RU)."              ' --- РҰССКИЙ ---


        'MODO BASE
        i = 19
        ' Rows 19 to 21 share one code label and differ only in the computer count: 1, 5 and 10.
        ST_MSG(0, i) = "Code  : MVBT2020.09 - Complete program. All expansions activated. 1 computer."      ' --- ENGLISH ---
        ST_MSG(1, i) = "Codice: MVBT2020.09 - Programma completo. Tutte le espansioni abilitate. 1 Computer."    ' --- ITALIANO ---
        ST_MSG(2, i) = "Code  : MVBT2020.09 - Programme complet. Toutes les expansions activées. 1 ordinateur."       ' --- FRANCAIS ---
        ST_MSG(3, i) = "Code  : MVBT2020.09 - Komplettes Programm. Alle Erweiterungen aktiviert. 1 Computer."        ' --- DEUTSCHE ---
        ST_MSG(4, i) = "Código: MVBT2020.09 - Programa completo. Todas las expansiones activadas. 1 computadora"     ' --- ESPANOL ---
        ST_MSG(5, i) = "Código: MVBT2020.09 - Programa completo. Todas as expansões ativadas. 1 computador."       ' --- PORTUGUES ---
        ST_MSG(6, i) = "Код   : MVBT2020.09 - Полная программа. Все расширения активированы. 1 компьютер"            ' --- РҰССКИЙ ---

        i = 20
        ST_MSG(0, i) = "Code  : MVBT2020.09 - Complete program. All expansions activated. 5 computer."      ' --- ENGLISH ---
        ST_MSG(1, i) = "Codice: MVBT2020.09 - Programma completo. Tutte le espansioni abilitate. 5 Computer."    ' --- ITALIANO ---
        ST_MSG(2, i) = "Code  : MVBT2020.09 - Programme complet. Toutes les expansions activées. 5 ordinateur."       ' --- FRANCAIS ---
        ST_MSG(3, i) = "Code  : MVBT2020.09 - Komplettes Programm. Alle Erweiterungen aktiviert. 5 Computer."        ' --- DEUTSCHE ---
        ST_MSG(4, i) = "Código: MVBT2020.09 - Programa completo. Todas las expansiones activadas. 5 computadora"     ' --- ESPANOL ---
        ST_MSG(5, i) = "Código: MVBT2020.09 - Programa completo. Todas as expansões ativadas. 5 computador."       ' --- PORTUGUES ---
        ST_MSG(6, i) = "Код   : MVBT2020.09 - Полная программа. Все расширения активированы. 5 компьютер"            ' --- РҰССКИЙ ---

        i = 21
        ST_MSG(0, i) = "Code  : MVBT2020.09 - Complete program. All expansions activated. 10 computer."      ' --- ENGLISH ---
        ST_MSG(1, i) = "Codice: MVBT2020.09 - Programma completo. Tutte le espansioni abilitate. 10 Computer."    ' --- ITALIANO ---
        ST_MSG(2, i) = "Code  : MVBT2020.09 - Programme complet. Toutes les expansions activées. 10 ordinateur."       ' --- FRANCAIS ---
        ST_MSG(3, i) = "Code  : MVBT2020.09 - Komplettes Programm. Alle Erweiterungen aktiviert. 10 Computer."        ' --- DEUTSCHE ---
        ST_MSG(4, i) = "Código: MVBT2020.09 - Programa completo. Todas las expansiones activadas. 10 computadora"     ' --- ESPANOL ---
        ST_MSG(5, i) = "Código: MVBT2020.09 - Programa completo. Todas as expansões ativadas. 10 computador."       ' --- PORTUGUES ---
        ST_MSG(6, i) = "Код   : MVBT2020.09 - Полная программа. Все расширения активированы. 10 компьютер"            ' --- РҰССКИЙ ---


        i = 30
        ST_MSG(0, i) = "Enable Languages and LOG Autokill"               ' --- ENGLISH ---
        ST_MSG(1, i) = "Abilita Lingue e LOG Autokill"                   ' --- ITALIANO ---
        ST_MSG(2, i) = "Activer les langues et LOG Autokill"             ' --- FRANCAIS ---
        ST_MSG(3, i) = "Aktivieren Sie Sprachen und LOG Autokill"        ' --- DEUTSCHE ---
        ST_MSG(4, i) = "Habilitar idiomas y LOG Autokill"                ' --- ESPANOL ---
        ST_MSG(5, i) = "Ativar idiomas e LOG Autokill"                   ' --- PORTUGUES ---
        ST_MSG(6, i) = "Включить языки и LOG Autokill"                   ' --- РҰССКИЙ ---

        Dim CODE_A As String = ""      ' Primo codice letto dal file codici
        Dim CODE_B As String = ""      ' Secondo codice letto dal file codici
        ' When the codes file is missing, both codes get a placeholder value instead of being
        ' read.
        If Not File.Exists(CODEXPATHFILE) Then
            CODE_A = "DEMO VERSION"
            CODE_B = "DEMO VERSION"
        Else
            Try
                ' File number 200 is opened for input, and its first two lines become CODE_A and
                ' CODE_B. A file with fewer than two lines makes LineInput throw, and the Catch
                ' shows the error dialog.
                FileOpen(200, CODEXPATHFILE, OpenMode.Input)
                CODE_A = LineInput(200)
                CODE_B = LineInput(200)
                FileClose(200)

            Catch ex As Exception
                Call MSGBOX_SHOW_ERROR(ex, fn, Err.Number, True)
            End Try
        End If

        ' The value from GET_UIC(False) is logged ahead of the two fixed lines; all three are
        ' written only when Verboso is True.
        If Verboso Then SEZ_LOG.WRITE(">> : " + GET_UIC(False))
        If Verboso Then SEZ_LOG.WRITE(">> : " + "DEMO VERSION")
        If Verboso Then SEZ_LOG.WRITE(">> : " + "DEMO VERSION")

        ' Codici da 0 a 10 da validare
        Dim VALID_CODE(10) As Byte

        ' Traduci i messaggi prima di uscire
        Call TRADUCI_SEZ_POTENZIAMENTI()
        ' The translation call runs just before this return, and the result is 0 boxed in the
        ' Object return type whatever the file held.
        Return 0

    End Function
#End Region

End Module
