' Runs a seven-step check of a backup job's settings and reports the result, alongside helpers for
' byte-size text, bit strings, folder nesting and logged message boxes. ERROR_CHECKING calls each
' checker in turn and adds the error count it returns to a local total and to the shared
' STATUS_ERROR_SUM. After every step it moves the progress bars and tests STATUS_JOB_is_STOPPED,
' so a stop request ends the run early. Its texts, like those of the message-box helpers, sit in a
' table indexed first by OPZ_Linguaggio (0 to 6) and then by message number, so that setting must
' stay in that range. The message-box helpers write each shown text to the log through WRITE, and
' for questions they also write the answer.
Partial Module Commons

#Region "SUBROUTINE per la visualizzazione dei colori"

    ''' <summary>
    ''' Returns one of three results: the number of errors found by all seven checks, 0 when
    ''' everything passed, or 99999 when a stop request ends it between checks. Silent hides the
    ''' per-step log lines, but the final pass or fail lines are still written.
    ''' </summary>
    Public Function ERROR_CHECKING(Verboso As Boolean, Optional Silent As Boolean = False) As Integer
        ' Sets the panel state for the length of the check; the end of the method and each early
        ' stop call it again with other flags to put the panel back.
        JOB_STARTED_PANEL_ACTIVED(False, False, True, False, False)

        ' These shared flags tell other code that a check is in progress, that it has not passed
        ' yet and that no errors are counted. They are reset here so the result of a previous run
        ' never carries over into this one.
        STATUS_is_CHECKING = True
        STATUS_CHECKUP_OK = False
        STATUS_ERROR_SUM = 0

        ' Silent overrides Verboso, and Verboso is what each checker below receives, so a silent
        ' run also keeps the checkers quiet.
        If Silent = True Then Verboso = False

        'CAMBIO DI VARIABILI
        SET_VAR(False, "")

        Dim st As New StackTrace
        ' Frame 0 is this method, so the tag is the full name of the declaring type with its dots
        ' turned into "->", followed by "->ERROR_CHECKING", all in braces; it labels the log lines
        ' and error boxes.
        Dim NOME_FUNZIONE As String = "{" & Replace(st.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & st.GetFrame(0).GetMethod.Name & "}"
        SUBROUTINE(NOME_FUNZIONE)

        '  ╔══════════════════════════════════════════════════════════════════════════════════════════════════╗
        '  ║███REGION                                   Texts to display                                   ███║
        '  ╚══════════════════════════════════════════════════════════════════════════════════════════════════╝

#Region "Texts to display"
        ' The first index is the language chosen by OPZ_Linguaggio and the second is the message
        ' number; only the numbers assigned below are filled, and the rest stay Nothing.
        Dim Text(6, 99) As String
        Dim i As Byte

        i = 0
        '                                                  ENG                                ITA                                  FR                                         DE
        Text(0, i) = "Full check-up."
        Text(1, i) = "Check-up completo."
        Text(2, i) = "Bilan complet."
        Text(3, i) = "Vollständige Überprüfung."

        Text(4, i) = "Chequeo completo."
        Text(5, i) = "Check-up completo."
        Text(6, i) = "Полная проверка."

        i = 1
        '                                                  ENG                                ITA                                  FR                                         DE
        Text(0, i) = "Error checking..."
        Text(1, i) = "Controllo degli errori..."
        Text(2, i) = "La vérification des erreurs..."
        Text(3, i) = "Fehlerüberprüfung..."

        Text(4, i) = "Comprobación de errores..."
        Text(5, i) = "Verificação de erros..."
        Text(6, i) = "Проверка ошибок..."

        i = 2
        '                                           ENG                              ITA                                         FR                                    DE
        Text(0, i) = "Error Message: "
        Text(1, i) = "Messaggio di errore: "
        Text(2, i) = "Message d'erreur: "
        Text(3, i) = "Fehlermeldung: "

        Text(4, i) = "Mensaje de error: "
        Text(5, i) = "Mensagem de erro: "
        Text(6, i) = "Сообщение об ошибке: "

        i = 3
        '                                           ENG                              ITA                                  FR                                  DE
        Text(0, i) = "Error code: "
        Text(1, i) = "Codice errore: "
        Text(2, i) = "Code d'erreur: "
        Text(3, i) = "Fehlercode: "

        Text(4, i) = "Código de error: "
        Text(5, i) = "Código de erro: "
        Text(6, i) = "Код ошибки: "

        i = 4
        '                                           ENG                              ITA                                  FR                                  DE
        Text(0, i) = "Folder: "
        Text(1, i) = "Cartella: "
        Text(2, i) = "Dossier: "
        Text(3, i) = "Ordner: "

        Text(4, i) = "Carpeta: "
        Text(5, i) = "Pasta: "
        Text(6, i) = "Папка: "

        ' Numbers 5 to 19 are left unused; 20 holds the warning shown when no source exists.
        i = 20
        Text(0, i) = "Warning! No source folder selected."
        Text(1, i) = "Attenzione! Nessuna cartella di origine selezionata."
        Text(2, i) = "Attention! Aucun dossier source sélectionné."
        Text(3, i) = "Achtung! Kein Quellordner ausgewählt."

        Text(4, i) = "¡Atención! No se seleccionó ninguna carpeta de origen."
        Text(5, i) = "Aviso! Nenhuma pasta de origem selecionada."
        Text(6, i) = "Внимание! Папка-источник не выбрана."


#End Region

        ' If any of the three source counts is zero there is nothing to check, so the user is
        ' warned and asked to add sources. The checks then go on with whatever sources exist
        ' afterwards. Or evaluates all three conditions.
        If (JOB_Cartelle_di_Origine.Count = 0) Or (Main.ListBox_Folders.Items.Count = 0) Or (JOB_Num_Cartelle_di_Origine = 0) Then
            MSGBOX_SHOW_ERROR(Text(OPZ_Linguaggio, 20).ToUpper, NOME_FUNZIONE, -1, True)
            ADD_SOURCE()                                        'Aggiunge le cartelle di origine che saranno oggetto di copia di backup
        End If

        ' Messages 30 to 36 are the headings of the seven checks, in the order they run; 95 to 99
        ' are the summary words.
        i = 30
        Text(0, i) = "Folders of origin."
        Text(1, i) = "Cartelle di origine."
        Text(2, i) = "Dossiers d'origine."
        Text(3, i) = "Ursprungsordner."

        Text(4, i) = "Carpetas de origen."
        Text(5, i) = "Pastas de origem."
        Text(6, i) = "Папки происхождения."

        i = 31
        Text(0, i) = "Destination folder."
        Text(1, i) = "Cartella di destinazione."
        Text(2, i) = "Dossier de destination."
        Text(3, i) = "Zielordner."

        Text(4, i) = "Carpeta de destino."
        Text(5, i) = "Pasta de destino."
        Text(6, i) = "Целевая папка."

        i = 32
        Text(0, i) = "Format of the extension list."
        Text(1, i) = "Formato della lista delle estensioni."
        Text(2, i) = "Format de la liste des extensions."
        Text(3, i) = "Format der Liste der Erweiterungen."

        Text(4, i) = "Formato de la lista de extensiones."
        Text(5, i) = "Formato da lista de extensões."
        Text(6, i) = "Формат списка расширений."

        i = 33
        Text(0, i) = "Scan files and folders."
        Text(1, i) = "Scansione dei file e delle cartelle."
        Text(2, i) = "Analyser des fichiers et des dossiers."
        Text(3, i) = "Scannen Sie Dateien und Ordner."

        Text(4, i) = "Escanear archivos y carpetas."
        Text(5, i) = "Digitalize arquivos e pastas."
        Text(6, i) = "Сканирование файлов и папок."

        i = 34
        Text(0, i) = "Checking space on the destination disk."
        Text(1, i) = "Controllo spazio su disco di destinazione."
        Text(2, i) = "Vérifiez l'espace disque de destination."
        Text(3, i) = "Überprüfen Platz auf dem Ziellaufwerk."

        Text(4, i) = "Verifique el espacio en disco del destino."
        Text(5, i) = "Verifique o espaço em disco do destino."
        Text(6, i) = "Проверка места на диске назначения."

        i = 35
        Text(0, i) = "Units of measurement of size."
        Text(1, i) = "Unità di misura della dimensione."
        Text(2, i) = "Unités de mesure de taille."
        Text(3, i) = "Maßeinheiten der Größe."

        Text(4, i) = "Unidades de medida de tamaño."
        Text(5, i) = "Unidades de medida de tamanho."
        Text(6, i) = "Единицы измерения размера."

        i = 36
        Text(0, i) = "Time management."
        Text(1, i) = "Gestione del tempo."
        Text(2, i) = "Gestion du temps."
        Text(3, i) = "Zeitmanagement."

        Text(4, i) = "Gestión del tiempo."
        Text(5, i) = "Gestão do tempo."
        Text(6, i) = "Управление временем."

        i = 95
        Text(0, i) = "Final result: "
        Text(1, i) = "Esito finale: "
        Text(2, i) = "Résultat final: "
        Text(3, i) = "Endgültiges Ergebnis: "

        Text(4, i) = "Resultado final: "
        Text(5, i) = "Resultado final: "
        Text(6, i) = "Конечный результат: "

        i = 96
        Text(0, i) = "End of error checking procedure"
        Text(1, i) = "Fine della procedura di controllo degli errori."
        Text(2, i) = "Fin de la procédure de vérification d'erreur."
        Text(3, i) = "Ende der Fehlerprüfung"

        Text(4, i) = "Fin del procedimiento de comprobación de errores."
        Text(5, i) = "Fim do procedimento de verificação de erros."
        Text(6, i) = "Конец процедуры проверки ошибок."

        i = 97
        Text(0, i) = "Checks completed without errors."
        Text(1, i) = "Controlli conclusi senza errori."
        Text(2, i) = "Vérifications effectuées sans erreurs."
        Text(3, i) = "Überprüfungen ohne Fehler abgeschlossen."

        Text(4, i) = "Verificaciones completadas sin errores."
        Text(5, i) = "Verificações concluídas sem erros."
        Text(6, i) = "Проверки выполнены без ошибок."

        i = 98
        Text(0, i) = "Test failed"
        Text(1, i) = "Test non superato"
        Text(2, i) = "Le test a échoué"
        Text(3, i) = "Test fehlgeschlagen"

        Text(4, i) = "Prueba fallida"
        Text(5, i) = "Teste falhou"
        Text(6, i) = "Тест не пройден"

        i = 99
        Text(0, i) = "Test passed"
        Text(1, i) = "Test superato"
        Text(2, i) = "Test passé"
        Text(3, i) = "Test bestanden"

        Text(4, i) = "Prueba aprobada"
        Text(5, i) = "O teste passou"
        Text(6, i) = "Тест прошел"

        '  ╔══════════════════════════════════════════════════════════════════════════════════════════════════╗
        '  ║███REGION                                 Verifica degli errori                                ███║
        '  ╚══════════════════════════════════════════════════════════════════════════════════════════════════╝
#Region "Verifica degli errori"
        ' sintesi collects one code per check, erro holds the count of the current check and
        ' totale_Errori their sum. sequenza_errore numbers the checks from 00, num_controlli is
        ' the denominator of the total progress bar and matches the seven checks below, and attesa
        ' is the pause passed to TIME_SLEEP after each step.
        Dim sintesi As String = ""
        Dim erro As Integer = 0
        Dim totale_Errori As Integer = 0
        Dim sequenza_errore = 0
        Dim num_controlli = 7
        Dim contatore_origine = 0
        Dim attesa = 350
        '______________________________________________________________________________________________________
        Progresso_Totale(0, 1)                                  'Reset Progress Bar TOTALE
        Progresso_Parziale(0, 1)                                'Reset Progress Bar PARZIALE
        'First entry in LOG 
        If Silent = False Then
            SET_VAR(Verboso, "") 'CAMBIO DI VARIABILI
            ' In verbose mode the rule above the heading is left out; the rule below it is always
            ' drawn.
            If Verboso = False Then LINE("━"c, 60, 0)
            WRITE(Text(OPZ_Linguaggio, 0).ToUpper)                          'Full check-up.
            LINE("━"c, 60, 0)
        End If
        '______________________________________________________________________________________________________

        'TEST 01 > Verifica se l'origine è diversa dalla destinazione. 
        If Silent = False Then WRITE(Format(sequenza_errore, "00") & "-> " & Text(OPZ_Linguaggio, 30).ToUpper)           'Folders of origin.
        ' erro is still 0 here from its declaration and this loop adds to it, so check 00 reports
        ' the errors of all source folders together. Later checks overwrite erro instead.
        contatore_origine = 0
        Progresso_Parziale(0, 1)                                'Reset/Incremento Progress Bar PARZIALE
        TIME_SLEEP(attesa)
        For Each Origine In JOB_Cartelle_di_Origine                                                                     'Ciclo x Verificare le singole cartelle di origine
            ' Highlights the folder being checked in the list box. This needs the list to hold the
            ' same folders in the same order; with fewer items than JOB_Cartelle_di_Origine the
            ' index would be out of range.
            Main.ListBox_Folders.SelectedIndex = contatore_origine
            If Silent = False Then WRITE(Text(OPZ_Linguaggio, 4) & ": " & Origine)
            erro += SOURCES_CHECK_ERROR(Origine, Verboso)
            contatore_origine = contatore_origine + 1
            ' The partial bar counts the folders checked: with 4 sources it moves through 1/4,
            ' 2/4, 3/4 and 4/4.
            Progresso_Parziale(contatore_origine, JOB_Cartelle_di_Origine.Length)                                       'Incremento Progress Bar PARZIALE
        Next
        If Silent = False Then
            If Verboso = True Then WRITE(Text(OPZ_Linguaggio, 96).ToUpper)                      'Fine della procedura di controllo degli errori.
            ' Each check logs a tick with "Test passed" for zero errors, or a cross with "Test
            ' failed" otherwise.
            If erro = 0 Then WRITE("✔ " & Text(OPZ_Linguaggio, 99)) Else WRITE("✘ " & Text(OPZ_Linguaggio, 98))
            LINE("━"c, 60, 0)
        End If
        totale_Errori += erro
        STATUS_ERROR_SUM += erro
        ' Appends this check's code: "N", the two-digit check number, "E", then the error count
        ' padded to four digits. Check 00 with 3 errors adds "N00E0003"; a count above 9999 keeps
        ' all its digits.
        sintesi &= "N" & Format(sequenza_errore, "00") & "E" & Format(erro, "0000")
        '______________________________________________________________________________________END>>.
        sequenza_errore = sequenza_errore + 1
        Progresso_Parziale(1, 1)
        TIME_SLEEP(attesa)
        ' The total bar advances one seventh per finished check, so it shows 1/7 after this one.
        Progresso_Totale(sequenza_errore, num_controlli)
        ' A stop request, raised by the user or by a job ended for errors, ends the check here.
        ' The panel is put back and 99999 is returned so the caller can tell it apart from an
        ' error count; the remaining checks and the final summary do not run.
        If STATUS_JOB_is_STOPPED = True Then                                                                            'Se c'è un segnale STOP a causa di richiesta x inter. o di fine sottoprocesso per errori -> esce
            WRITE("Stop the subroutine > " & NOME_FUNZIONE)
            JOB_STARTED_PANEL_ACTIVED(True, True, False, False, True)
            Return 99999
        ElseIf STATUS_JOB_is_STARTED = True Then
            STATUS_JOB_is_STOPPED = False
        End If
        '__________________________________________________________________________________________________________

        'TEST 02 > Verifica se la destinazione è ottenibile. 
        Progresso_Parziale(0, 1)                                'Resert Progress Bar PARZIALE
        If Silent = False Then WRITE(Format(sequenza_errore, "00") & "-> " & Text(OPZ_Linguaggio, 31).ToUpper)           'Esame della destinazione
        If Silent = False Then WRITE(Text(OPZ_Linguaggio, 4) & JOB_Cartella_di_Destinazione)
        ' Unlike check 00, the destination check sets erro directly, replacing the previous count,
        ' which is already in the totals.
        erro = DESTINATION_CHK_ERROR(JOB_Cartella_di_Destinazione, Verboso)
        If Silent = False Then
            If Verboso = True Then WRITE(Text(OPZ_Linguaggio, 96).ToUpper)                        'Fine della procedura di controllo degli errori.
            If erro = 0 Then WRITE("✔ " & Text(OPZ_Linguaggio, 99)) Else WRITE("✘ " & Text(OPZ_Linguaggio, 98))
            LINE("━"c, 60, 0)
        End If
        totale_Errori += erro
        STATUS_ERROR_SUM += erro
        sintesi &= "N" & Format(sequenza_errore, "00") & "E" & Format(erro, "0000")
        sequenza_errore = sequenza_errore + 1
        Progresso_Parziale(1, 1)
        TIME_SLEEP(attesa)
        Progresso_Totale(sequenza_errore, num_controlli)
        If STATUS_JOB_is_STOPPED = True Then                                                                            'Se c'è un segnale STOP a causa di richiesta x inter. o di fine sottoprocesso per errori -> esce
            WRITE("Stop the subroutine > " & NOME_FUNZIONE)
            JOB_STARTED_PANEL_ACTIVED(True, True, False, False, True)
            Return 99999
        ElseIf STATUS_JOB_is_STARTED = True Then
            STATUS_JOB_is_STOPPED = False
        End If
        '__________________________________________________________________________________________________________

        'TEST 03 > Verifica la lista delle estensioni. 
        Progresso_Parziale(0, 1)                                'Resert Progress Bar PARZIALE
        If Silent = False Then WRITE(Format(sequenza_errore, "00") & "-> " & Text(OPZ_Linguaggio, 32).ToUpper)           'Format of the extension list.
        ' This checker and the later ones each return an error count that replaces erro, and that
        ' count is then added to both totals.
        erro = SEZ_FILE.CHK_ERROR(Verboso)
        If Silent = False Then
            If Verboso = True Then WRITE(Text(OPZ_Linguaggio, 96).ToUpper)                              'Fine della procedura di controllo degli errori.
            If erro = 0 Then WRITE("✔ " & Text(OPZ_Linguaggio, 99)) Else WRITE("✘ " & Text(OPZ_Linguaggio, 98))
            LINE("━"c, 60, 0)
        End If
        totale_Errori += erro
        STATUS_ERROR_SUM += erro
        sintesi &= "N" & Format(sequenza_errore, "00") & "E" & Format(erro, "0000")
        sequenza_errore = sequenza_errore + 1
        Progresso_Parziale(1, 1)
        TIME_SLEEP(attesa)
        Progresso_Totale(sequenza_errore, num_controlli)
        If STATUS_JOB_is_STOPPED = True Then                                                                            'Se c'è un segnale STOP a causa di richiesta x inter. o di fine sottoprocesso per errori -> esce
            WRITE("Stop the subroutine > " & NOME_FUNZIONE)
            JOB_STARTED_PANEL_ACTIVED(True, True, False, False, True)
            Return 99999
        ElseIf STATUS_JOB_is_STARTED = True Then
            STATUS_JOB_is_STOPPED = False
        End If
        '__________________________________________________________________________________________________________

        'TEST 04 > Verifica i file. 
        Progresso_Parziale(0, 1)                                'Resert Progress Bar PARZIALE
        If Silent = False Then WRITE(Format(sequenza_errore, "00") & "-> " & Text(OPZ_Linguaggio, 33).ToUpper)           'Scan FILE and FOLDER
        ' The full scan is the only checker that also receives Silent.
        erro = FULL_SCAN(Verboso, Silent)
        If Silent = False Then
            If Verboso = True Then WRITE(Text(OPZ_Linguaggio, 96).ToUpper)                                'Fine della procedura di controllo degli errori.
            If erro = 0 Then WRITE("✔ " & Text(OPZ_Linguaggio, 99)) Else WRITE("✘ " & Text(OPZ_Linguaggio, 98))
            LINE("━"c, 60, 0)
        End If
        totale_Errori += erro
        STATUS_ERROR_SUM += erro
        sintesi &= "N" & Format(sequenza_errore, "00") & "E" & Format(erro, "0000")
        sequenza_errore = sequenza_errore + 1
        Progresso_Parziale(1, 1)
        TIME_SLEEP(attesa)
        Progresso_Totale(sequenza_errore, num_controlli)
        If STATUS_JOB_is_STOPPED = True Then                                                                            'Se c'è un segnale STOP a causa di richiesta x inter. o di fine sottoprocesso per errori -> esce
            WRITE("Stop the subroutine > " & NOME_FUNZIONE)
            JOB_STARTED_PANEL_ACTIVED(True, True, False, False, True)
            Return 99999
        ElseIf STATUS_JOB_is_STARTED = True Then
            STATUS_JOB_is_STOPPED = False
        End If
        '__________________________________________________________________________________________________________

        'TEST 05 > Verifica spazio occupazione dati
        Progresso_Parziale(0, 1)                                'Reset Progress Bar PARZIALE
        If Silent = False Then WRITE(Format(sequenza_errore, "00") & "-> " & Text(OPZ_Linguaggio, 34).ToUpper)
        erro = CHK_DISK_SPACE(Verboso)
        If Silent = False Then
            If Verboso = True Then WRITE(Text(OPZ_Linguaggio, 96).ToUpper)                                               'Fine della procedura di controllo degli errori.
            If erro = 0 Then WRITE("✔ " & Text(OPZ_Linguaggio, 99)) Else WRITE("✘ " & Text(OPZ_Linguaggio, 98))
            LINE("━"c, 60, 0)
        End If
        totale_Errori += erro
        STATUS_ERROR_SUM += erro
        sintesi &= "N" & Format(sequenza_errore, "00") & "E" & Format(erro, "0000")
        sequenza_errore = sequenza_errore + 1
        Progresso_Parziale(1, 1)
        TIME_SLEEP(attesa)
        Progresso_Totale(sequenza_errore, num_controlli)
        If STATUS_JOB_is_STOPPED = True Then                                                                            'Se c'è un segnale STOP a causa di richiesta x inter. o di fine sottoprocesso per errori -> esce
            WRITE("Stop the subroutine > " & NOME_FUNZIONE)
            JOB_STARTED_PANEL_ACTIVED(True, True, False, False, True)
            Return 99999
        ElseIf STATUS_JOB_is_STARTED = True Then
            STATUS_JOB_is_STOPPED = False
        End If
        '__________________________________________________________________________________________________________

        'TEST 06 > Verifica unita di misura
        Progresso_Parziale(0, 1)                                'Reset Progress Bar PARZIALE
        If Silent = False Then WRITE(Format(sequenza_errore, "00") & "-> " & Text(OPZ_Linguaggio, 35).ToUpper)           'Units of measurement of size.    
        erro = SEZ_DIM.CHK_ERROR(Verboso)
        If Silent = False Then
            If Verboso = True Then WRITE(Text(OPZ_Linguaggio, 96).ToUpper)                                'Fine della procedura di controllo degli errori.
            If erro = 0 Then WRITE("✔ " & Text(OPZ_Linguaggio, 99)) Else WRITE("✘ " & Text(OPZ_Linguaggio, 98))
            LINE("━"c, 60, 0)
        End If
        totale_Errori += erro
        STATUS_ERROR_SUM += erro
        sintesi &= "N" & Format(sequenza_errore, "00") & "E" & Format(erro, "0000")
        sequenza_errore = sequenza_errore + 1
        Progresso_Parziale(1, 1)
        TIME_SLEEP(attesa)
        Progresso_Totale(sequenza_errore, num_controlli)
        If STATUS_JOB_is_STOPPED = True Then                                                                            'Se c'è un segnale STOP a causa di richiesta x inter. o di fine sottoprocesso per errori -> esce
            WRITE("Stop the subroutine > " & NOME_FUNZIONE)
            JOB_STARTED_PANEL_ACTIVED(True, True, False, False, True)
            Return 99999
        ElseIf STATUS_JOB_is_STARTED = True Then
            STATUS_JOB_is_STOPPED = False
        End If
        '__________________________________________________________________________________________________________

        'TEST 07 > Verifica delle date
        Progresso_Parziale(0, 1)                                'Resert Progress Bar PARZIALE
        If Silent = False Then WRITE(Format(sequenza_errore, "00") & "-> " & Text(OPZ_Linguaggio, 36).ToUpper)           'Time management
        erro = SEZ_TIME.CHK_ERROR(Verboso)
        If Silent = False Then
            If Verboso = True Then WRITE(Text(OPZ_Linguaggio, 96).ToUpper)                               'Fine della procedura di controllo degli errori.
            If erro = 0 Then WRITE("✔ " & Text(OPZ_Linguaggio, 99)) Else WRITE("✘ " & Text(OPZ_Linguaggio, 98))
            LINE("━"c, 60, 0)
        End If
        totale_Errori += erro
        STATUS_ERROR_SUM += erro
        sintesi &= "N" & Format(sequenza_errore, "00") & "E" & Format(erro, "0000")
        sequenza_errore = sequenza_errore + 1
        Progresso_Parziale(1, 1)
        TIME_SLEEP(attesa)
        ' The last check fills the total bar with (1, 1) instead of 7/7, which shows the same full
        ' bar.
        Progresso_Totale(1, 1)
        If STATUS_JOB_is_STOPPED = True Then                                                                            'Se c'è un segnale STOP a causa di richiesta x inter. o di fine sottoprocesso per errori -> esce
            WRITE("Stop the subroutine > " & NOME_FUNZIONE)
            JOB_STARTED_PANEL_ACTIVED(True, True, False, False, True)
            Return 99999
        ElseIf STATUS_JOB_is_STARTED = True Then
            STATUS_JOB_is_STOPPED = False
        End If
        '__________________________________________________________________________________________________________

        If Silent = False Then WRITE(Text(OPZ_Linguaggio, 95).ToUpper)      'Esito finale
        ' The final verdict is written even in silent mode. On success STATUS_CHECKUP_OK is set,
        ' the error LED timer stops, the shared error sum is cleared, and the stop flag is cleared
        ' if a job is running.
        If totale_Errori = 0 Then                                       'Verifica degli errori
            WRITE("✔ " & Text(OPZ_Linguaggio, 99))                     'Controllo superato 
            STATUS_CHECKUP_OK = True
            Main.Timer_LED_Error.Enabled = False
            If STATUS_JOB_is_STARTED = True Then STATUS_JOB_is_STOPPED = False
            STATUS_ERROR_SUM = 0
        Else
            WRITE("✘ " & Text(OPZ_Linguaggio, 98))                     'Test fallito 
            ' On failure the total, padded to four digits, is written with the per-check codes,
            ' for example "0003 - N00E0000N01E0003N02E0000", so the failing check can be read off.
            WRITE(Format(totale_Errori, "0000") & " - " & sintesi)
            STATUS_CHECKUP_OK = False
            ' If a job is running when the check fails, the stop flag is raised so the job halts,
            ' and the LED timer is started to signal the error.
            If STATUS_JOB_is_STARTED = True Then STATUS_JOB_is_STOPPED = True
            Main.Timer_LED_Error.Enabled = True
        End If

        If Silent = False Then LINE("━"c, 60, 0)

        ' Puts the panel back and clears the checking flag before returning the error total.
        JOB_STARTED_PANEL_ACTIVED(False, False, True, True, False)
        STATUS_is_CHECKING = False
        Return totale_Errori
#End Region

    End Function

#End Region

#Region "SUBROUTINE di Byte Converter"
    'Converte il Numero di Byte da quelli in formato appropriato come MB, GB, TB, PB ecc..
    Public Function BYTE_Converter(ByVal N_Byte As Long, Decimali As Byte) As String

        Dim STR As String
        Dim FORMATTER As String = "0."
        Dim d As Integer

        ' Decimali adds that many zeros after "0." to make the format: 2 gives "0.00", and 0 gives
        ' "0" with no decimal point.
        If Decimali = 0 Then
            FORMATTER = "0"
        Else
            For d = 1 To Decimali
                FORMATTER &= "0"
            Next
        End If

        'Preset
        STR = Format(N_Byte, FORMATTER) & " B"

        ' Ranges are tested from the top down and the first match wins, so a boundary listed twice
        ' goes to the earlier unit. Each branch divides by its unit's size: 1536 with one decimal
        ' gives 1536/1024 = 1.5, shown as "1.5 KB", and 5368709120 gives "5.0 GB". Format uses the
        ' current culture's decimal separator.
        Select Case N_Byte
            Case 0 To 1023                 ' (*) Byte     - (**) Kilobyte  
                STR = Format(N_Byte, FORMATTER) & " B"
            Case 1024 To 1048575           ' (*) Kilobyte - (**) Megabyte
                STR = Format(N_Byte / 1024, FORMATTER) & " KB"
            Case 1048575 To 1073741823     ' (*) Megabyte - (**) Gigabyte
                STR = Format(N_Byte / 1048576, FORMATTER) & " MB"
            Case 1073741823 To 1099511627775   ' (*) Gigabyte - (**) Terabyte   
                STR = Format(N_Byte / 1073741824, FORMATTER) & " GB"
            ' TB is the largest unit, so 2 PB is shown as "2048 TB".
            Case Is >= 1099511627776       ' (*) Terabyte - (**) Petabyte   + 
                STR = Format(N_Byte / 1099511627776, FORMATTER) & " TB"
            ' Only negative values reach this branch, and they are shown in MB.
            Case Else
                STR = Format(N_Byte / 1048576, FORMATTER) & " MB"
        End Select

        Return STR

    End Function

#End Region

#Region "SUBROUTINE x Converte una stringa a 8bit in un numeri in byte da 8 bit"
    ''' <summary>
    ''' Reads the first character as the lowest bit: character pot+1 has weight 2^pot. So "10000000"
    ''' gives 1 and "00000001" gives 128, the reverse of the order BYTE_BYTE_to_BIT writes.
    ''' </summary>
    Public Function BYTE_BIT_to_BYTE(_8Bit As String) As Byte
        'Converte una stringa a 8bit in un numeri in byte da 8 bit
        Dim num As Byte = 0
        Dim S_Bit As Byte
        ' Only the first eight characters count, which keeps the sum within a Byte (at most 255).
        If _8Bit.Length > 8 Then
            _8Bit = Left(_8Bit, 8)
        End If
        Dim pot As Integer = 0
        For pot = 0 To 7
            ' Mid past the end of the string returns "" and Val gives 0, so a short string counts
            ' as padded with zeros on the right. Any character whose Val is non-zero, not just
            ' "1", sets the bit.
            S_Bit = Val(Mid(_8Bit, pot + 1, 1))
            If S_Bit <> 0 Then
                num += 2 ^ pot
            End If
        Next
        Return num
    End Function

#End Region

#Region "SUBROUTINE x Converte un numero in byte su 8 bit in una stringa"
    ''' <summary>
    ''' Writes the number in binary, most significant bit first, padded on the left with zeros to
    ''' num_bit characters. PadLeft never shortens, so with num_bit 8 the value 300 gives the nine
    ''' characters "100101100", and a negative value gives its 64-bit two's complement.
    ''' </summary>
    Public Function BYTE_BYTE_to_BIT(Num_Intero As Long, Optional num_bit As Byte = 16) As String
        '"0000000000101111"
        Return Convert.ToString(Num_Intero, 2).PadLeft(num_bit, "0")

    End Function
#End Region

#Region "SUBROUTINE x Verifica se è una sotto-cartella"
    ''' <summary>
    ''' The folder closed by one directory separator, so a text search for it finds only that
    ''' folder and what it holds: "C:\Data" gives "C:\Data\", which "C:\Data2\a.txt" does not hold.
    ''' </summary>
    Public Function CARTELLA_CHIUSA(Cartella As String) As String
        ' TrimEnd first removes every trailing separator, so "C:\Data\\" also becomes "C:\Data\"
        ' with exactly one.
        Return Cartella.TrimEnd(IO.Path.DirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
    End Function

    ''' <summary>
    ''' Returns 2 for an empty source, 3 for an empty destination, 1 when the destination is one of
    ''' the source's direct sub-folders, and 0 otherwise.
    ''' </summary>
    Public Function Is_A_SubFolder(Origine As String, Destinazione As String) As Byte
        Dim NOME_FUNZIONE As String = "{Is_A_SubFolder} "

        If Origine = "" Then
            Return 2
        End If
        If Destinazione = "" Then
            Return 3
        End If

        'PRESET
        Is_A_SubFolder = 0

        'Verifica destinazione in Cartella di Origine Master o di tutte le sue sub-folder
        Dim Res_Verifica As Integer = 0
        Try
            'Ciclo sulle sotto-cartelle dell'origine per verificare se contengono la destinazione.
            Dim SottoCartelle = System.IO.Directory.GetDirectories(Origine)
            For Each cartella In SottoCartelle
                If cartella.ToUpper = Destinazione.ToUpper Then
                    Res_Verifica += 1
                End If
            Next

            If Res_Verifica > 0 Then
                'Cartella di DESTINAZIONE già inserita
                Return 1
            End If
        Catch ex As Exception
            ' If the listing fails, for example because the source does not exist, the error is
            ' shown and the function ends with its preset 0.
            MSGBOX_SHOW_ERROR(ex, NOME_FUNZIONE, -1, True)
        End Try

    End Function
#End Region

#Region "SUBROUTINE x MSG BOX - MSGBOX_SHOW_QUESTION"
    ''' <summary>
    ''' Shows a Yes/No box titled with the application title and returns the button pressed. The
    ''' question, and the answer as the enum name "Yes" or "No", are logged only after the box is
    ''' closed.
    ''' </summary>
    Public Function MSGBOX_SHOW_QUESTION(Domanda As String) As DialogResult
        Dim st As New StackTrace
        Dim NOME_FUNZIONE As String = "{" & Replace(st.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & st.GetFrame(0).GetMethod.Name & "}"
        SUBROUTINE(NOME_FUNZIONE)

        '  ╔══════════════════════════════════════════════════════════════════════════════════════════════════╗
        '  ║███REGION                                   Texts to display                                   ███║
        '  ╚══════════════════════════════════════════════════════════════════════════════════════════════════╝

        'Contesto REGION -> Var, Text, etc.
#Region "Texts to display"
        'Console
        Dim r As Integer = 0
        ' One row per language with two texts: the prefixes for the logged question and for the
        ' logged reply.
        Dim Text(6, 1) As String       'primo indice: lingua, secondo indice: testo

        r = 0
        '                                    LINGUE
        '                                      ENG                             ITA                               FR                                  DE                                 ES     
        Text(0, r) = "Question: "
        Text(1, r) = "Domanda: "
        Text(2, r) = "Question: "
        Text(3, r) = "Frage: "

        Text(4, r) = "Cuestión: "
        Text(5, r) = "Pergunta: "
        Text(6, r) = "Вопрос: "

        r = r + 1
        '                                     LINGUE
        '                                      ENG                             ITA                               FR                                  DE                                 ES     
        Text(0, r) = "Reply: "
        Text(1, r) = "Risposta: "
        Text(2, r) = "Réponse: "
        Text(3, r) = "Antwort: "

        Text(4, r) = "Respuesta: "
        Text(5, r) = "Resposta: "
        Text(6, r) = "Ответ: "

#End Region

        Dim esito As DialogResult = MessageBox.Show(Domanda, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        WRITE(Text(OPZ_Linguaggio, 0) & Domanda)
        WRITE(Text(OPZ_Linguaggio, 1) & esito.ToString)

        Return esito
    End Function
#End Region

#Region "SUBROUTINE x MSG BOX - MSGBOX_SHOW_INFO"
    ''' <summary>
    ''' No return type is declared, so the DialogResult comes back typed as Object.
    ''' </summary>
    Public Function MSGBOX_SHOW_INFO(Informazione As String, Optional Icona As Byte = 0)
        Dim st As New StackTrace
        Dim NOME_FUNZIONE As String = "{" & Replace(st.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & st.GetFrame(0).GetMethod.Name & "}"
        SUBROUTINE(NOME_FUNZIONE)

        '  ╔══════════════════════════════════════════════════════════════════════════════════════════════════╗
        '  ║███REGION                                   Texts to display                                   ███║
        '  ╚══════════════════════════════════════════════════════════════════════════════════════════════════╝

        'Contesto REGION -> Var, Text, etc.
#Region "Texts to display"
        'Console
        Dim r As Integer = 0
        Dim Text(6, 0) As String       'primo indice: lingua, secondo indice: testo

        r = 0
        '                                    LINGUE
        '                                      ENG                             
        Text(0, r) = "Information: "
        Text(1, r) = "Informazione: "
        Text(2, r) = "Information: "
        Text(3, r) = "Informationen: "

        Text(4, r) = "Información: "
        Text(5, r) = "Informações: "
        Text(6, r) = "Информация: "

#End Region

        Dim mbIcona As MessageBoxIcon = MessageBoxIcon.None

        'Information <0>
        'Exclamation <1>
        'Question <2>

        Select Case Icona
            ' Icona picks the icon: 0 gives information, 1 exclamation, 2 question, and any other
            ' value information.
            Case 0
                mbIcona = MessageBoxIcon.Information
            Case 1
                mbIcona = MessageBoxIcon.Exclamation
            Case 2
                mbIcona = MessageBoxIcon.Question
            Case Else
                mbIcona = MessageBoxIcon.Information
        End Select

        Dim estiInfo As DialogResult
        Select Case Icona
            ' Icona 0 and 1 show only OK. Every other value, including 3 and above with the
            ' information icon, shows OK and Cancel, so the caller can detect a cancel in the
            ' result.
            Case 0 To 1
                estiInfo = MessageBox.Show(Informazione, My.Application.Info.Title, MessageBoxButtons.OK, mbIcona)
                ' The text is logged only after the user closes the box.
                WRITE(Text(OPZ_Linguaggio, 0) & Informazione)

            Case Else
                'Esce con conferma
                estiInfo = MessageBox.Show(Informazione, My.Application.Info.Title, MessageBoxButtons.OKCancel, mbIcona)
                WRITE(Text(OPZ_Linguaggio, 0) & Informazione)
        End Select

        Return estiInfo
    End Function
#End Region

End Module
