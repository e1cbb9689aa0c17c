Imports System.IO

Module SEZ_LIC

    ''' <summary>
    ''' Builds a table of texts indexed by language row (0 EN through 6 RU, as the comments mark)
    ''' and text column, labels the license form and AboutBox1, then branches on whether the license
    ''' file exists: if it is missing the form opens for acceptance, otherwise acceptance is shown
    ''' as done. language must be 0–6 or the table lookup throws.
    ''' </summary>
    Sub SHOW_LICENCE(ByVal language As Byte, Optional ShowWindow As Boolean = False)
        Dim current_method = New StackTrace()
        ' Frame 0 of the stack trace is this method, so the log entry reads "{Type->Method}" with
        ' dots in the type name replaced, for example "Prog.SEZ_LIC" becomes
        ' "{Prog->SEZ_LIC->SHOW_LICENCE}", followed by SHOW_LNG() in parentheses.
        SUBROUTINE("{" & Replace(current_method.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" + current_method.GetFrame(0).GetMethod.Name.ToString + "}" + " (" & SHOW_LNG() & ") ", True)
        ' The LCZ resource is split at "#"; pieces 0–6 are taken as the per-language description,
        ' so it must contain at least seven pieces.
        Dim sz As String() = My.Resources.LCZ.ToString.Split("#")
        ' Bounds 6 and 5 give seven language rows and six text columns, one column per z value set
        ' below.
        Dim multi_c(6, 5) As String
        Dim z As Integer = 0
        z = 0
        'DESCRIZIONE['00]
        'EN
        multi_c(0, z) = sz(0)
        'IT
        multi_c(1, z) = sz(1)
        'FR
        multi_c(2, z) = sz(2)
        'DE
        multi_c(3, z) = sz(3)
        'ES
        multi_c(4, z) = sz(4)
        'PT
        multi_c(5, z) = sz(5)
        'RU
        multi_c(6, z) = sz(6)
        My.Forms.AboutBox1.TextBoxDescription.Text = multi_c(language, 0).ToUpper
        z = 1
        'TITOLO MSG BOX['01]
        multi_c(0, z) = "User license"
        multi_c(1, z) = "Licenza d'uso"
        multi_c(2, z) = "Licence d'utilisation"
        multi_c(3, z) = "Nutzungslizenz"
        multi_c(4, z) = "Licencia de uso"
        multi_c(5, z) = "Licença de uso"
        multi_c(6, z) = "Лицензия на использование"
        My.Forms.Licence_Form.Text = multi_c(language, 1)
        z = 2
        'ACCETTAZIONE LABEL['02]
        'EN
        multi_c(0, z) = "I accept the conditions"
        'IT
        multi_c(1, z) = "Accetto le condizioni"
        'FR
        multi_c(2, z) = "J'accepte les conditions"
        'DE
        multi_c(3, z) = "Ich akzeptiere die Bedingungen"
        'ES
        multi_c(4, z) = "Acepto las condiciones"
        'PT
        multi_c(5, z) = "Eu aceito as condições"
        'RU
        multi_c(6, z) = "Я принимаю условия"
        My.Forms.Licence_Form.CheckBox1.Text = multi_c(language, 2)
        z = 3
        'ACCETTAZIONE LABEL['03]
        'EN
        multi_c(0, z) = "I have read and accepted the conditions written in the license for use."
        'IT
        multi_c(1, z) = "Ho letto e accettato le condizioni scritte nella licenza l'uso."
        'FR
        multi_c(2, z) = "J'ai lu et accepté les conditions écrites dans la licence d'utilisation."
        'DE
        multi_c(3, z) = "Ich habe die in der Lizenz angegebenen Nutzungsbedingungen gelesen und akzeptiert."
        'ES
        multi_c(4, z) = "He leído y acepto las condiciones escritas en la licencia de uso."
        'PT
        multi_c(5, z) = "Li e aceito as condições escritas na licença de uso."
        'RU
        multi_c(6, z) = "Я прочитал и принял условия, изложенные в лицензии на использование."

        z = 4
        'PULSANTE USCITA['04]
        'EN
        multi_c(0, z) = "Go out"
        'IT
        multi_c(1, z) = "Esci"
        'FR
        multi_c(2, z) = "Sortie"
        'DE
        multi_c(3, z) = "Beenden"
        'ES
        multi_c(4, z) = "Salir"
        'PT
        multi_c(5, z) = "Sair"
        'RU
        multi_c(6, z) = "Выход"
        My.Forms.Licence_Form.Ex_Button.Text = multi_c(language, 4)
        z = 5
        'PULSANTE CONFERMA['05]
        'EN
        multi_c(0, z) = "Confirmation"
        'IT
        multi_c(1, z) = "Conferma"
        'FR
        multi_c(2, z) = "Confirmation"
        'DE
        multi_c(3, z) = "Bestätigung"
        'ES
        multi_c(4, z) = "Confirmación"
        'PT
        multi_c(5, z) = "Confirmação"
        'RU
        multi_c(6, z) = "Подтверждение"
        My.Forms.Licence_Form.GO_Button.Text = multi_c(language, 5)

        ' The license file's existence is the only test of prior acceptance; ACCEPT_LICENCE
        ' creates it and RESET_LICENCE deletes it.
        If Not IO.File.Exists(Commons.Lic_Path) Then
            WRITE("✘ " + multi_c(language, 1))
            My.Forms.Licence_Form.GO_Button.Visible = True
            My.Forms.Licence_Form.CheckBox1.Checked = False
            ' The form opens with the checkbox cleared and Confirm disabled.
            My.Forms.Licence_Form.GO_Button.Enabled = False
            My.Forms.Licence_Form.TextBox2.Text = multi_c(language, 0)
            My.Forms.Licence_Form.TopMost = True
            ' Main panels stay disabled while the form is up; ACCEPT_LICENCE and HIDE_LICENCE turn
            ' them back on.
            ALL_PANEL_OnOFF(False) 'DISABILITA TUTTI I PANNELLI (MODE)
            My.Forms.Licence_Form.Show()
        Else
            ' The file's creation time is logged below as the moment of acceptance.
            Dim lcz_dtm As String = IO.File.GetCreationTime(Commons.Lic_Path).ToString
            My.Forms.Licence_Form.CheckBox1.Text = multi_c(language, 3)
            My.Forms.Licence_Form.CheckBox1.Checked = True
            My.Forms.Licence_Form.CheckBox1.Enabled = False
            My.Forms.Licence_Form.Ex_Button.Visible = False
            If ShowWindow = True Then
                My.Forms.Licence_Form.TopMost = True
                ALL_PANEL_OnOFF(False) 'DISABILITA TUTTI I PANNELLI (MODE)
                My.Forms.Licence_Form.Show()
                My.Forms.Licence_Form.ToolStrip1.Visible = False
                ' This text is chosen by Commons.OPZ_Linguaggio, not by the language argument used
                ' for the labels, so the two can differ.
                My.Forms.Licence_Form.TextBox2.Text = sz(Commons.OPZ_Linguaggio)
            End If
            WRITE(sz(Commons.OPZ_Linguaggio))
            WRITE(lcz_dtm)
            WRITE("✔ " + multi_c(language, 3))
            LINE(ChrW(9473), 60, 0)
        End If


    End Sub
    ''' <summary>
    ''' Writes the license file in the language of Commons.OPZ_Linguaggio with the title,
    ''' description, current date-time and acceptance sentence, each followed by a CR LF except the
    ''' last; then re-enables panels, calls CODE_VALIDATOR(False) and closes the form. After this,
    ''' SHOW_LICENCE takes the accepted branch.
    ''' </summary>
    Sub ACCEPT_LICENCE()
        Dim current_method = New StackTrace()
        SUBROUTINE("{" & Replace(current_method.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" + current_method.GetFrame(0).GetMethod.Name.ToString + "}" + " (" & SHOW_LNG() & ") ", True)
        Dim sz As String() = My.Resources.LCZ.ToString.Split("#")
        Dim multi_c(6, 3) As String
        Dim z As Integer = 0
        z = 0
        'DESCRIZIONE['00]
        'EN
        multi_c(0, z) = sz(0)
        'IT
        multi_c(1, z) = sz(1)
        'FR
        multi_c(2, z) = sz(2)
        'DE
        multi_c(3, z) = sz(3)
        'ES
        multi_c(4, z) = sz(4)
        'PT
        multi_c(5, z) = sz(5)
        'RU
        multi_c(6, z) = sz(6)
        z = 1
        'TITOLO MSG BOX['01]
        multi_c(0, z) = "User license"
        multi_c(1, z) = "Licenza d'uso"
        multi_c(2, z) = "Licence d'utilisation"
        multi_c(3, z) = "Nutzungslizenz"
        multi_c(4, z) = "Licencia de uso"
        multi_c(5, z) = "Licença de uso"
        multi_c(6, z) = "Лицензия на использование"
        z = 2
        'ACCETTAZIONE LABEL['02]
        'EN
        multi_c(0, z) = "I accept the conditions"
        'IT
        multi_c(1, z) = "Accetto le condizioni"
        'FR
        multi_c(2, z) = "J'accepte les conditions"
        'DE
        multi_c(3, z) = "Ich akzeptiere die Bedingungen"
        'ES
        multi_c(4, z) = "Acepto las condiciones"
        'PT
        multi_c(5, z) = "Eu aceito as condições"
        'RU
        multi_c(6, z) = "Я принимаю условия"
        z = 3
        'ACCETTAZIONE LABEL['03]
        'EN
        multi_c(0, z) = "I have read and accepted the conditions written in the license for use."
        'IT
        multi_c(1, z) = "Ho letto e accettato le condizioni scritte nella licenza l'uso."
        'FR
        multi_c(2, z) = "J'ai lu et accepté les conditions écrites dans la licence d'utilisation."
        'DE
        multi_c(3, z) = "Ich habe die in der Lizenz angegebenen Nutzungsbedingungen gelesen und akzeptiert."
        'ES
        multi_c(4, z) = "He leído y acepto las condiciones escritas en la licencia de uso."
        'PT
        multi_c(5, z) = "Li e aceito as condições escritas na licença de uso."
        'RU
        multi_c(6, z) = "Я прочитал и принял условия, изложенные в лицензии на использование."
        My.Forms.Licence_Form.CheckBox1.Text = multi_c(Commons.OPZ_Linguaggio, 2)
        ' Output mode creates the file or overwrites an existing one; file number 33 must not
        ' already be open elsewhere, and the FileClose below releases it.
        FileOpen(33, Commons.Lic_Path, OpenMode.Output)
        LINE(ChrW(9473), 60, 0)
        Print(33, multi_c(Commons.OPZ_Linguaggio, 1))
        ' Print adds no line break of its own, so CR LF is written explicitly between entries.
        Print(33, Chr(13) & Chr(10))
        Print(33, multi_c(Commons.OPZ_Linguaggio, 0))
        Print(33, Chr(13) & Chr(10))
        ' Now.ToString formats with the current culture, so the stored date depends on regional
        ' settings.
        Print(33, Now.ToString)
        Print(33, Chr(13) & Chr(10))
        Print(33, multi_c(Commons.OPZ_Linguaggio, 3))
        WRITE("✔ " + multi_c(Commons.OPZ_Linguaggio, 3))
        LINE(ChrW(9473), 60, 0)
        FileClose(33)
        My.Forms.Licence_Form.TopMost = False 'LICENZA IN PRIMO PIANO NON VISIBILE
        ALL_PANEL_OnOFF(True) 'ABILITA TUTTI I PANNELLI (MODE)
        CODE_VALIDATOR(False)
        My.Forms.Licence_Form.Close()
    End Sub
    ''' <summary>
    ''' Called when the user refuses the license: shows the message, resets and saves the job and
    ''' option state, prints a closing banner, waits two seconds, then ends the process.
    ''' </summary>
    Sub EXIT_LICENCE(ByVal language As Byte)
        Dim current_method = New StackTrace()
        SUBROUTINE("{" & Replace(current_method.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" + current_method.GetFrame(0).GetMethod.Name.ToString + "}", True)
        Dim multi_c(6, 3) As String
        Dim z As Integer = 0
        z = 0
        'DESCRIZIONE['00]
        'EN
        multi_c(0, z) = "To use the program you must accept the user license."
        'IT
        multi_c(1, z) = "Per usare il programma devi accettare la licenza d'uso."
        'FR
        multi_c(2, z) = "Pour utiliser le programme, vous devez accepter la licence utilisateur."
        'DE
        multi_c(3, z) = "Um das Programm nutzen zu können, müssen Sie die Benutzerlizenz akzeptieren."
        'ES
        multi_c(4, z) = "Para usar el programa debe aceptar la licencia de usuario."
        'PT
        multi_c(5, z) = "Para usar o programa, você deve aceitar a licença do usuário."
        'RU
        multi_c(6, z) = "Для использования программы вы должны принять пользовательскую лицензию."
        MSGBOX_SHOW_INFO(multi_c(language, 0), 1)
        ' These saves come before End because End stops the program at once, without running any
        ' later closing code.
        SEZ_JOB.SET_VAR(False, "")
        SEZ_JOB.SAVE("")
        SEZ_OPZ.SAVE(False)
        WRITE("    ______     ________      ______     ________ ")
        WRITE("   |  _ \ \   / /  ____|    |  _ \ \   / /  ____|")
        WRITE("   | |_) \ \_/ /| |__       | |_) \ \_/ /| |__")
        WRITE("   |  _ < \   / |  __|      |  _ < \   / |  __|")
        WRITE("   | |_) | | |  | |____     | |_) | | |  | |____")
        WRITE("   |____/  |_|  |______|    |____/  |_|  |______|")
        WRITE("")
        LINE(ChrW(9473), 60, 0)
        TIME_SLEEP(2000)
        ' Disposing the NotifyIcon removes the tray icon now rather than leaving it visible after
        ' the process stops.
        Main.NotifyIcon1.Dispose()
        Main.Dispose()
        End
    End Sub
    ''' <summary>
    ''' Closes the license form without writing anything: hides its group box, clears TopMost and
    ''' re-enables the panels, so the main window becomes usable again.
    ''' </summary>
    Sub HIDE_LICENCE()
        Dim current_method = New StackTrace()
        SUBROUTINE("{" & Replace(current_method.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" + current_method.GetFrame(0).GetMethod.Name.ToString + "}", True)
        My.Forms.Licence_Form.GroupBox_Licence.Dock = DockStyle.None
        My.Forms.Licence_Form.GroupBox_Licence.Visible = False
        My.Forms.Licence_Form.Close()
        My.Forms.Licence_Form.TopMost = False
        ALL_PANEL_OnOFF(True) 'ABILITA TUTTI I PANNELLI (MODE)
        My.Forms.Licence_Form.Close()
    End Sub
    ''' <summary>
    ''' Deletes the license file so the next SHOW_LICENCE treats the license as not accepted;
    ''' verboso only controls the log entry. If the file is missing, Kill throws and the error goes
    ''' through MSGBOX_SHOW_ERROR with Err.Number.
    ''' </summary>
    Sub RESET_LICENCE(Optional verboso As Boolean = True)
        Dim current_method = New StackTrace()
        Dim str_sub As String = "{" & Replace(current_method.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" + current_method.GetFrame(0).GetMethod.Name.ToString + "}"
        If verboso Then SUBROUTINE(str_sub, True)
        Try
            Kill(Commons.Lic_Path)
        Catch ex As Exception
            MSGBOX_SHOW_ERROR(ex, str_sub, Err.Number, True)
        End Try
    End Sub

End Module
