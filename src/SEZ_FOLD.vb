' Keeps the job's source folders and its destination folder in step with the Main form. The
' ListBox_Folders items hold the sources, Cartella_Dest_Label holds the destination, and
' STATUS_N_Cartelle_Origine with Label7 tracks how many more sources may be added. ADD_SOURCE and
' SET_DESTINATION apply a folder picked in FolderBrowserDialog1 and then hand it to
' SOURCES_CHECK_ERROR or DESTINATION_CHK_ERROR, which run fixed test sequences and return 0 or the
' code of the first failing test. On a nonzero code, ADD_SOURCE takes the new list entry back out
' and SET_DESTINATION keeps the previous label. Both checks read the same list, and the source
' check also reads the label, so sources are tested against the destination and the destination
' against every source. REMOVE_SOURCE, REMOVE_ALL and LOAD lower or reset the shared counter, and
' user-facing text comes from small per-call tables indexed by OPZ_Linguaggio.
Imports System.IO

''' <summary>
''' Declares no fields of its own. Everything it reads or changes lives in outside variables
''' (counters, flags, the language index) and in controls of the Main form, so calls from anywhere
''' see and alter the same state.
''' </summary>
Public Class SEZ_FOLD

    ''' <summary>
    ''' Resets the source-folder bookkeeping without touching ListBox_Folders: the counter goes to
    ''' zero, JOB_Num_Cartelle_di_Origine is cleared and the folder array is rebuilt.
    ''' </summary>
    Public Shared Sub LOAD()

        Dim st As New StackTrace
        ' Frame 0 of a new StackTrace is the running method, so s_Sub names it with dots turned
        ' into arrows; a type reported as App.SEZ_FOLD gives "{App->SEZ_FOLD->LOAD}". Every method
        ' here builds the same tag and passes it to the log and to error boxes as the place of
        ' origin.
        Dim s_Sub As String = "{" & Replace(st.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & st.GetFrame(0).GetMethod.Name & "}"
        SEZ_LOG.SUBROUTINE(s_Sub)
        '##############################################################################################################################
        '*****************************************************   ELENCO CARTELLE   *****************************************************
        '##############################################################################################################################
        STATUS_N_Cartelle_Origine = 0
        JOB_Num_Cartelle_di_Origine = ""
        ' ReDim without Preserve drops any earlier contents. Because VB bounds are inclusive, it
        ' leaves MAX_N_Cartelle_Origine + 1 empty slots, indices 0 to MAX_N_Cartelle_Origine.
        ReDim JOB_Cartelle_di_Origine(MAX_N_Cartelle_Origine)
    End Sub

    ''' <summary>
    ''' Checks a candidate destination folder in a fixed order and stops at the first failure: empty
    ''' path 1, missing folder 2, not writable 4, equal to a source 8, inside a source 16,
    ''' containing a source 32. The codes are powers of two, but only one is ever returned and never
    ''' a sum; 0 means every test passed. When STATUS_JOB_is_STOPPED is set at the moment a test
    ''' fails, 99999 is returned instead of the code.
    ''' </summary>
    Public Shared Function DESTINATION_CHK_ERROR(ByVal Cartella As String, ByVal Verboso As Boolean) As Integer

        Dim st As New StackTrace
        Dim s_Sub As String = "{" & Replace(st.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & st.GetFrame(0).GetMethod.Name & "}"
        ' With Verboso False nothing is logged and no message box opens on failure, so the caller
        ' gets only the return value. The stopped-job path is the exception, because it always
        ' logs.
        If Verboso = True Then SEZ_LOG.SUBROUTINE(s_Sub)

        ' Holds only the code of the failing test. It is never accumulated, because each failure
        ' returns at once.
        Dim mError As Integer = 0

        Dim i As Integer = 0
        ' Rows 0 to 6 are languages and columns are message ids; OPZ_Linguaggio picks the row, so
        ' a value outside 0..6 throws IndexOutOfRangeException at the first lookup. Columns 0 to
        ' 17 are filled in order by incrementing i, which ties each id to the position of its
        ' block; inserting a block shifts every later id used below.
        Dim msg(6, 99) As String


        i = 0
        msg(0, i) = "Error Message: "
        msg(1, i) = "Messaggio di errore: "
        msg(2, i) = "Message d'erreur: "
        msg(3, i) = "Fehlermeldung: "
        msg(4, i) = "Mensaje de error: "
        msg(5, i) = "Mensagem de erro: "
        msg(6, i) = "Сообщение об ошибке: "

        i += 1
        msg(0, i) = "Folder: "
        msg(1, i) = "Cartella: "
        msg(2, i) = "Dossier: "
        msg(3, i) = "Ordner: "
        msg(4, i) = "Carpeta: "
        msg(5, i) = "Pasta: "
        msg(6, i) = "Папка: "

        i += 1
        msg(0, i) = "No folder selected."
        msg(1, i) = "Nessuna cartella selezionata."
        msg(2, i) = "Aucun dossier sélectionné."
        msg(3, i) = "Kein Ordner ausgewählt."
        msg(4, i) = "Sin carpeta seleccionada."
        msg(5, i) = "Nenhuma pasta selecionada."
        msg(6, i) = "Нет папка не выбраны."


        i += 1
        msg(0, i) = "The selected folder does not exist."
        msg(1, i) = "La cartella selezionata non esiste."
        msg(2, i) = "Le dossier sélectionné ne existe pas."
        msg(3, i) = "Der gewählte Ordner ist nicht vorhanden."
        msg(4, i) = "No existe la carpeta seleccionada."
        msg(5, i) = "A pasta selecionada não existe."
        msg(6, i) = "Выбранная папка не существует."

        i += 1
        msg(0, i) = "Unable to write to the selected folder."
        msg(1, i) = "Impossibile scrivere nella cartella selezionata."
        msg(2, i) = "Impossible d'écrire dans le dossier sélectionné."
        msg(3, i) = "In den ausgewählten Ordner kann nicht geschrieben werden."
        msg(4, i) = "No se puede escribir en la carpeta seleccionada."
        msg(5, i) = "Não foi possível gravar na pasta selecionada."
        msg(6, i) = "Невозможно записать в выбранную папку."

        i += 1
        msg(0, i) = "The selected folder is the same as a source folder."
        msg(1, i) = "La cartella selezionata è uguale a una cartella di origine."
        msg(2, i) = "Le dossier sélectionné est identique à un dossier source."
        msg(3, i) = "Der ausgewählte Ordner entspricht einem Quellordner."
        msg(4, i) = "La carpeta seleccionada es la misma que la carpeta de origen."
        msg(5, i) = "A pasta selecionada é igual à pasta de origem."
        msg(6, i) = "Выбранная папка совпадает с исходной папкой."

        i += 1
        msg(0, i) = "The selected folder is included in a source folder."
        msg(1, i) = "La cartella selezionata è inclusa in una cartella di origine."
        msg(2, i) = "Le dossier sélectionné est inclus dans un dossier source."
        msg(3, i) = "Der ausgewählte Ordner ist in einem Quellordner enthalten."
        msg(4, i) = "La carpeta seleccionada se incluye en una carpeta de origen."
        msg(5, i) = "A pasta selecionada está incluída em uma pasta de origem."
        msg(6, i) = "Выбранная папка включена в исходную папку."

        i += 1
        msg(0, i) = "The selected folder contains a source folder."
        msg(1, i) = "La cartella selezionata contiene una cartella di origine."
        msg(2, i) = "Le dossier sélectionné contient un dossier source."
        msg(3, i) = "Der ausgewählte Ordner enthält einen Quellordner."
        msg(4, i) = "La carpeta seleccionada contiene una carpeta de origen."
        msg(5, i) = "A pasta selecionada contém uma pasta de origem."
        msg(6, i) = "Выбранная папка содержит исходную папку."

        i += 1
        msg(0, i) = "Checks completed without errors."
        msg(1, i) = "Controlli conclusi senza errori."
        msg(2, i) = "Vérifications effectuées sans erreurs."
        msg(3, i) = "Überprüfungen ohne Fehler abgeschlossen."
        msg(4, i) = "Verificaciones completadas sin errores."
        msg(5, i) = "Verificações concluídas sem erros."
        msg(6, i) = "Проверки выполнены без ошибок."

        i += 1
        msg(0, i) = "The selected folder has been added correctly."
        msg(1, i) = "La cartella selezionata è stata aggiunta correttamente."
        msg(2, i) = "Le dossier sélectionné a été ajouté correctement."
        msg(3, i) = "Der ausgewählte Ordner wurde korrekt hinzugefügt."
        msg(4, i) = "La carpeta seleccionada se ha agregado correctamente."
        msg(5, i) = "A pasta selecionada foi adicionada corretamente."
        msg(6, i) = "Выбранная папка была добавлена правильно."

        i += 1
        msg(0, i) = "Error checking..."
        msg(1, i) = "Controllo degli errori..."
        msg(2, i) = "La vérification des erreurs..."
        msg(3, i) = "Fehlerüberprüfung..."
        msg(4, i) = "Comprobación de errores..."
        msg(5, i) = "Verificação de erros..."
        msg(6, i) = "Проверка ошибок..."

        i += 1
        msg(0, i) = "Error code: "
        msg(1, i) = "Codice errore: "
        msg(2, i) = "Code d'erreur: "
        msg(3, i) = "Fehlercode: "
        msg(4, i) = "Código de error: "
        msg(5, i) = "Código de erro: "
        msg(6, i) = "Код ошибки: "


        i += 1
        msg(0, i) = "Test of null path."
        msg(1, i) = "Test di percorso nullo."
        msg(2, i) = "Test du chemin nul."
        msg(3, i) = "Test des Nullpfades."
        msg(4, i) = "Prueba de camino nulo."
        msg(5, i) = "Teste de caminho nulo."
        msg(6, i) = "Тест нулевого пути."

        i += 1
        msg(0, i) = "Existence test of the folder."
        msg(1, i) = "Test di esistenza della cartella."
        msg(2, i) = "Test d'existence du dossier."
        msg(3, i) = "Existenztest des Ordners."
        msg(4, i) = "Prueba de existencia de la carpeta."
        msg(5, i) = "Teste de existência da pasta."
        msg(6, i) = "Проверка существования папки."

        i += 1
        msg(0, i) = "Test to write destination folder."
        msg(1, i) = "Test di scrittura della cartella di destinazione."
        msg(2, i) = "Test d'écriture du dossier de destination."
        msg(3, i) = "Test des Zielordners schreiben."
        msg(4, i) = "Prueba de escritura de la carpeta de destino."
        msg(5, i) = "Escrevendo teste da pasta de destino."
        msg(6, i) = "Проверка подлинности папки назначения."

        i += 1
        msg(0, i) = "Test of coincidence between folders destination/source."
        msg(1, i) = "Test di coincidenza tra le cartelle destinazione/origine."
        msg(2, i) = "Test de coïncidence entre les dossiers de destination/source."
        msg(3, i) = "Übereinstimmungstest zwischen Ziel/Quellordnern."
        msg(4, i) = "Prueba de coincidencia entre las carpetas de origen/destino."
        msg(5, i) = "Teste de coincidência entre pastas de destino/origem."
        msg(6, i) = "Проверка совпадения между папками назначения/источника."

        i += 1
        msg(0, i) = "Inclusion test between destination/source folders."
        msg(1, i) = "Test di inclusione tra le cartelle destinazione/origine."
        msg(2, i) = "Test d'inclusion entre les dossiers de destination/source."
        msg(3, i) = "Einbeziehungstest zwischen Ziel/Quellordnern."
        msg(4, i) = "Prueba de inclusión entre carpetas de destino/origen."
        msg(5, i) = "Teste de inclusão entre pastas de destino/origem."
        msg(6, i) = "Тест включения между папками назначения/источника."

        i += 1
        msg(0, i) = "Inclusion test between source/destination folders."
        msg(1, i) = "Test di inclusione tra le cartelle origine/destinazione."
        msg(2, i) = "Test d'inclusion entre les dossiers source/destination."
        msg(3, i) = "Einbeziehungstest zwischen Quell/Zielordnern."
        msg(4, i) = "Prueba de inclusión entre carpetas de origen/destino."
        msg(5, i) = "Teste de inclusão entre pastas de origem/destino."
        msg(6, i) = "Тест включения между исходной/целевой папками."


        ' The fail and pass texts sit at fixed ids 98 and 99, outside the running index, so they
        ' stay put however many messages are added above. The ids in between stay Nothing.
        i = 98
        msg(0, i) = "Test failed"
        msg(1, i) = "Test non superato"
        msg(2, i) = "Le test a échoué"
        msg(3, i) = "Test fehlgeschlagen"
        msg(4, i) = "Prueba fallida"
        msg(5, i) = "Teste falhou"
        msg(6, i) = "Тест не пройден"

        i = 99
        msg(0, i) = "Test passed"
        msg(1, i) = "Test superato"
        msg(2, i) = "Test passé"
        msg(3, i) = "Test bestanden"
        msg(4, i) = "Prueba aprobada"
        msg(5, i) = "O teste passou"
        msg(6, i) = "Тест прошел"

        ' Writes the verbose header: a 60-character rule, the "Error checking..." title (id 10),
        ' then another rule.
        If Verboso = True Then
            SEZ_LOG.LINE("━"c, 60, 0)
            SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 10))
            SEZ_LOG.LINE("━"c, 60, 0)
        End If

        ' Running test number printed before each test's log line. It starts at 0 for the
        ' empty-path test and is raised before each later test.
        Dim n_test As Integer = 0


        '='=============================================	'Path null 
        If Cartella = "" Then
            ' The box text is the folder label, the quoted path, a blank line and the error prefix
            ' with the reason in capitals; for an empty path it reads Folder: "" then Error
            ' Message: NO FOLDER SELECTED. Every failing test below builds its text the same way
            ' with its own reason id.
            Dim msgerr As String = msg(OPZ_Linguaggio, 1) & """" & Cartella & """ " & vbNewLine & vbNewLine & msg(OPZ_Linguaggio, 0) & msg(OPZ_Linguaggio, 2).ToUpper

            mError = 1
            If Verboso = True Then
                SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 0) & msg(OPZ_Linguaggio, 2))
                SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 1) & Cartella)
                SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 11) & mError.ToString)

                SEZ_LOG.WRITE("✘ " & msg(OPZ_Linguaggio, 98))
                SEZ_LOG.LINE("━"c, 60, 0)

                ' The box is shown only in verbose mode, after the log lines, and carries s_Sub
                ' and the error code.
                MSGBOX_SHOW_ERROR(msgerr, s_Sub, mError, False)
            End If

            ' A set STATUS_JOB_is_STOPPED replaces the normal return: the stop is logged whatever
            ' Verboso is, JOB_STARTED_PANEL_ACTIVED is called with a fixed set of flags, and 99999
            ' is returned. Callers that test only for nonzero still treat this as a failure.
            If STATUS_JOB_is_STOPPED = True Then
                SEZ_LOG.WRITE("Stop the subroutine > " & s_Sub)
                JOB_STARTED_PANEL_ACTIVED(True, True, False, False, True)
                Return 99999
            Else
                Return mError
            End If
        Else
            If Verboso = True Then
                ' The empty-path test is logged only after it has passed, so in verbose mode it
                ' shows as test 00 followed by the pass mark. Later tests log their title before
                ' running.
                SEZ_LOG.WRITE(Format(n_test, "(00):") & " " & msg(OPZ_Linguaggio, 12))
                SEZ_LOG.WRITE("✔ " & msg(OPZ_Linguaggio, 99))
                SEZ_LOG.LINE("━"c, 60, 0)
            End If
        End If

        '='=============================================	'Directory Check Exists
        n_test += 1
        If Verboso = True Then SEZ_LOG.WRITE(Format(n_test, "(00):") & " " & msg(OPZ_Linguaggio, 13))
        ' Directory.Exists is False for a path that names a file or a folder that cannot be
        ' reached, so a picked path such as C:\DATA\report.txt fails here with code 2.
        If Not IO.Directory.Exists(Cartella) = True Then
            Dim msgerr As String = msg(OPZ_Linguaggio, 1) & """" & Cartella & """ " & vbNewLine & vbNewLine & msg(OPZ_Linguaggio, 0) & msg(OPZ_Linguaggio, 3).ToUpper

            mError = 2
            If Verboso = True Then
                SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 0) & msg(OPZ_Linguaggio, 3))
                SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 1) & Cartella)
                SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 11) & mError.ToString)

                SEZ_LOG.WRITE("✘ " & msg(OPZ_Linguaggio, 98))
                SEZ_LOG.LINE("━"c, 60, 0)

                MSGBOX_SHOW_ERROR(msgerr, s_Sub, mError, False)
            End If

            If STATUS_JOB_is_STOPPED = True Then
                SEZ_LOG.WRITE("Stop the subroutine > " & s_Sub)
                JOB_STARTED_PANEL_ACTIVED(True, True, False, False, True)
                Return 99999
            Else
                Return mError
            End If
        Else
            If Verboso = True Then
                SEZ_LOG.WRITE("✔ " & msg(OPZ_Linguaggio, 99))
                SEZ_LOG.LINE("━"c, 60, 0)
            End If
        End If

        '='=============================================	'Write Test Destination Folder 
        n_test += 1
        If Verboso = True Then SEZ_LOG.WRITE(Format(n_test, "(00):") & " " & msg(OPZ_Linguaggio, 14))
        Try
            ' Writability is proved by actually writing: File.CreateText creates or overwrites
            ' TEST.TST in the folder. The Using block closes the writer before the file is
            ' deleted, because an open handle would make the deletion fail and land in Catch.
            Using sw As StreamWriter = File.CreateText(Cartella & "\TEST.TST")
                sw.WriteLine("TEST FILE WRITE")
            End Using
            ' Kill removes the probe file. A failure here, like one during creation, is reported
            ' as an unwritable folder.
            Kill(Cartella & "\TEST.TST")
        Catch ex As Exception
            Dim msgerr As String = msg(OPZ_Linguaggio, 1) & """" & Cartella & """ " & vbNewLine & vbNewLine & msg(OPZ_Linguaggio, 0) & msg(OPZ_Linguaggio, 4).ToUpper

            ' Any exception, whether denied access, a read-only medium or a bad path, is mapped to
            ' code 4. The exception itself, not a prepared text, goes to the message box.
            mError = 4
            If Verboso = True Then
                SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 0) & msg(OPZ_Linguaggio, 4))
                SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 1) & Cartella)
                SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 11) & mError.ToString)

                SEZ_LOG.WRITE("✘ " & msg(OPZ_Linguaggio, 98))
                SEZ_LOG.LINE("━"c, 60, 0)

                MSGBOX_SHOW_ERROR(ex, s_Sub, mError, False)
            End If

            If STATUS_JOB_is_STOPPED = True Then
                SEZ_LOG.WRITE("Stop the subroutine > " & s_Sub)
                JOB_STARTED_PANEL_ACTIVED(True, True, False, False, True)
                Return 99999
            Else
                Return mError
            End If
        End Try

        If Verboso = True Then
            SEZ_LOG.WRITE("✔ " & msg(OPZ_Linguaggio, 99))
            SEZ_LOG.LINE("━"c, 60, 0)
        End If

        '='=============================================	'Test di coincidenza tra le Cartella destinazione e le cartelle di origine
        n_test += 1
        If Verboso = True Then SEZ_LOG.WRITE(Format(n_test, "(00):") & " " & msg(OPZ_Linguaggio, 15))
        ' Exact string equality against each source, run before the inclusion test. Identical
        ' paths would also be found by the InStr test below, so running this first makes an
        ' identical path report 8 rather than 16. Paths that differ only in letter case pass here
        ' and are caught below, where both sides are upper-cased.
        For Each strFolder As String In Main.ListBox_Folders.Items
            If Cartella = strFolder Then
                Dim msgerr As String = msg(OPZ_Linguaggio, 1) & """" & Cartella & """ " & vbNewLine & vbNewLine & msg(OPZ_Linguaggio, 0) & msg(OPZ_Linguaggio, 5).ToUpper

                mError = 8
                If Verboso = True Then
                    SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 0) & msg(OPZ_Linguaggio, 5))
                    SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 1) & Cartella)
                    SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 11) & mError.ToString)

                    SEZ_LOG.WRITE("✘ " & msg(OPZ_Linguaggio, 98))
                    SEZ_LOG.LINE("━"c, 60, 0)

                    MSGBOX_SHOW_ERROR(msgerr, s_Sub, mError, False)
                End If

                If STATUS_JOB_is_STOPPED = True Then
                    SEZ_LOG.WRITE("Stop the subroutine > " & s_Sub)
                    JOB_STARTED_PANEL_ACTIVED(True, True, False, False, True)
                    Return 99999
                Else
                    Return mError
                End If
            End If
        Next

        If Verboso = True Then
            SEZ_LOG.WRITE("✔ " & msg(OPZ_Linguaggio, 99))
            SEZ_LOG.LINE("━"c, 60, 0)
        End If

        '='=============================================	'Inclusione della Cartella destinazione nelle Cartella di origine
        n_test += 1
        If Verboso = True Then SEZ_LOG.WRITE(Format(n_test, "(00):") & " " & msg(OPZ_Linguaggio, 16))
        For Each strFolder As String In Main.ListBox_Folders.Items
            ' InStr on upper-cased text, each path closed by a directory separator, finds the source
            ' anywhere in the destination, not only as a leading path. Destination "C:\DATA\OUT"
            ' against source "C:\DATA" gives position 1 and code 16; "C:\DATA2" does not match.
            Dim pos As Integer = InStr(CARTELLA_CHIUSA(Cartella.ToUpper), CARTELLA_CHIUSA(strFolder.ToUpper))
            If pos <> 0 Then
                Dim msgerr As String = msg(OPZ_Linguaggio, 1) & """" & Cartella & """ " & vbNewLine & vbNewLine & msg(OPZ_Linguaggio, 0) & msg(OPZ_Linguaggio, 6).ToUpper

                mError = 16
                If Verboso = True Then
                    SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 0) & msg(OPZ_Linguaggio, 6))
                    SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 1) & Cartella)
                    ' The second Folder line in the log names the source that matched, so the log
                    ' shows both sides of the conflict.
                    SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 1) & strFolder)
                    SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 11) & mError.ToString)

                    SEZ_LOG.WRITE("✘ " & msg(OPZ_Linguaggio, 98))
                    SEZ_LOG.LINE("━"c, 60, 0)

                    MSGBOX_SHOW_ERROR(msgerr, s_Sub, mError, False)
                End If

                If STATUS_JOB_is_STOPPED = True Then
                    SEZ_LOG.WRITE("Stop the subroutine > " & s_Sub)
                    JOB_STARTED_PANEL_ACTIVED(True, True, False, False, True)
                    Return 99999
                Else
                    Return mError
                End If
            End If
        Next

        If Verboso = True Then
            SEZ_LOG.WRITE("✔ " & msg(OPZ_Linguaggio, 99))
            SEZ_LOG.LINE("━"c, 60, 0)
        End If

        '='=============================================	'Inclusione delle Cartella di origine nella Cartella destinazione
        n_test += 1
        If Verboso = True Then SEZ_LOG.WRITE(Format(n_test, "(00):") & " " & msg(OPZ_Linguaggio, 17))
        For Each strFolder As String In Main.ListBox_Folders.Items
            ' Same test with the roles swapped: the destination, closed and upper-cased, is looked
            ' for inside each source. Destination "C:\DATA" against source "C:\DATA\IN" finds
            ' "C:\DATA\" at position 1 of "C:\DATA\IN\" and fails with 32; against "C:\DATA2\IN"
            ' nothing is found.
            Dim pos As Integer = InStr(CARTELLA_CHIUSA(strFolder.ToUpper), CARTELLA_CHIUSA(Cartella.ToUpper))
            If pos <> 0 Then
                Dim msgerr As String = msg(OPZ_Linguaggio, 1) & """" & Cartella & """ " & vbNewLine & vbNewLine & msg(OPZ_Linguaggio, 0) & msg(OPZ_Linguaggio, 7).ToUpper

                mError = 32
                If Verboso = True Then
                    SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 0) & msg(OPZ_Linguaggio, 7))
                    SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 1) & Cartella)
                    SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 1) & strFolder)
                    SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 11) & mError.ToString)

                    SEZ_LOG.WRITE("✘ " & msg(OPZ_Linguaggio, 98))
                    SEZ_LOG.LINE("━"c, 60, 0)

                    MSGBOX_SHOW_ERROR(msgerr, s_Sub, mError, False)
                End If

                If STATUS_JOB_is_STOPPED = True Then
                    SEZ_LOG.WRITE("Stop the subroutine > " & s_Sub)
                    JOB_STARTED_PANEL_ACTIVED(True, True, False, False, True)
                    Return 99999
                Else
                    Return mError
                End If
            End If
        Next

        If Verboso = True Then
            SEZ_LOG.WRITE("✔ " & msg(OPZ_Linguaggio, 99))
            SEZ_LOG.LINE("━"c, 60, 0)
        End If

        '='=============================================	
        n_test += 1
        ' Reached only when every test has passed. n_test is raised once more but not printed, and
        ' the log gets the title, the error prefix followed by 0, and the success text.
        If Verboso = True Then
            SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 9))
            SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 0) & "0")
            SEZ_LOG.WRITE("✔ " & msg(OPZ_Linguaggio, 8))
            SEZ_LOG.LINE("━"c, 60, 0)
        End If
        ' 0 is the only success value, and SET_DESTINATION accepts the folder only on it.
        Return 0
    End Function

    ''' <summary>
    ''' Checks a source folder that ADD_SOURCE has already appended to ListBox_Folders, in fixed
    ''' order: empty path 1, missing folder 2, too many sources 4, destination equal to a source 8,
    ''' new folder inside another source 16, another source inside the new folder 32. Like the
    ''' destination check, it returns at the first failure, gives 0 when all tests pass, and gives
    ''' 99999 when STATUS_JOB_is_STOPPED is set at that moment.
    ''' </summary>
    Public Shared Function SOURCES_CHECK_ERROR(ByVal Cartella As String, ByVal Verboso As Boolean) As Integer

        Dim st As New StackTrace
        Dim s_Sub As String = "{" & Replace(st.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & st.GetFrame(0).GetMethod.Name & "}"
        If Verboso = True Then SEZ_LOG.SUBROUTINE(s_Sub)

        Dim mError As Integer = 0

        Dim i As Integer = 0
        ' Same layout as the destination table, except that id 4 is the folder-limit text and id
        ' 14 is the limit test's title. These are the only two ids whose meaning differs between
        ' the two tables.
        Dim msg(6, 99) As String


        i = 0
        msg(0, i) = "Error Message: "
        msg(1, i) = "Messaggio di errore: "
        msg(2, i) = "Message d'erreur: "
        msg(3, i) = "Fehlermeldung: "
        msg(4, i) = "Mensaje de error: "
        msg(5, i) = "Mensagem de erro: "
        msg(6, i) = "Сообщение об ошибке: "

        i += 1
        msg(0, i) = "Folder: "
        msg(1, i) = "Cartella: "
        msg(2, i) = "Dossier: "
        msg(3, i) = "Ordner: "
        msg(4, i) = "Carpeta: "
        msg(5, i) = "Pasta: "
        msg(6, i) = "Папка: "

        i += 1
        msg(0, i) = "No folder selected."
        msg(1, i) = "Nessuna cartella selezionata."
        msg(2, i) = "Aucun dossier sélectionné."
        msg(3, i) = "Kein Ordner ausgewählt."
        msg(4, i) = "Sin carpeta seleccionada."
        msg(5, i) = "Nenhuma pasta selecionada."
        msg(6, i) = "Нет папка не выбраны."


        i += 1
        msg(0, i) = "The selected folder does not exist."
        msg(1, i) = "La cartella selezionata non esiste."
        msg(2, i) = "Le dossier sélectionné ne existe pas."
        msg(3, i) = "Der gewählte Ordner ist nicht vorhanden."
        msg(4, i) = "No existe la carpeta seleccionada."
        msg(5, i) = "A pasta selecionada não existe."
        msg(6, i) = "Выбранная папка не существует."


        i += 1
        msg(0, i) = "With this version you can choose a maximum of two folders. "
        msg(1, i) = "Con questa versione puoi scegliere al massimo due cartelle."
        msg(2, i) = "Avec cette version, vous pouvez choisir un maximum de deux dossiers."
        msg(3, i) = "Mit dieser Version können Sie maximal zwei Ordner zu wählen."
        msg(4, i) = "Con esta versión se puede elegir un máximo de dos carpetas."
        msg(5, i) = "Com esta versão, você pode escolher um máximo de duas pastas."
        msg(6, i) = "В этой версии вы можете выбрать максимум двух папок."


        i += 1
        msg(0, i) = "The selected folder is the same as a source folder."
        msg(1, i) = "La cartella selezionata è uguale a una cartella di origine."
        msg(2, i) = "Le dossier sélectionné est identique à un dossier source."
        msg(3, i) = "Der ausgewählte Ordner entspricht einem Quellordner."
        msg(4, i) = "La carpeta seleccionada es la misma que la carpeta de origen."
        msg(5, i) = "A pasta selecionada é igual à pasta de origem."
        msg(6, i) = "Выбранная папка совпадает с исходной папкой."

        i += 1
        msg(0, i) = "The selected folder is included in a source folder."
        msg(1, i) = "La cartella selezionata è inclusa in una cartella di origine."
        msg(2, i) = "Le dossier sélectionné est inclus dans un dossier source."
        msg(3, i) = "Der ausgewählte Ordner ist in einem Quellordner enthalten."
        msg(4, i) = "La carpeta seleccionada se incluye en una carpeta de origen."
        msg(5, i) = "A pasta selecionada está incluída em uma pasta de origem."
        msg(6, i) = "Выбранная папка включена в исходную папку."

        i += 1
        msg(0, i) = "The selected folder contains a source folder."
        msg(1, i) = "La cartella selezionata contiene una cartella di origine."
        msg(2, i) = "Le dossier sélectionné contient un dossier source."
        msg(3, i) = "Der ausgewählte Ordner enthält einen Quellordner."
        msg(4, i) = "La carpeta seleccionada contiene una carpeta de origen."
        msg(5, i) = "A pasta selecionada contém uma pasta de origem."
        msg(6, i) = "Выбранная папка содержит исходную папку."

        i += 1
        msg(0, i) = "Checks completed without errors."
        msg(1, i) = "Controlli conclusi senza errori."
        msg(2, i) = "Vérifications effectuées sans erreurs."
        msg(3, i) = "Überprüfungen ohne Fehler abgeschlossen."
        msg(4, i) = "Verificaciones completadas sin errores."
        msg(5, i) = "Verificações concluídas sem erros."
        msg(6, i) = "Проверки выполнены без ошибок."

        i += 1
        msg(0, i) = "The selected folder has been added correctly."
        msg(1, i) = "La cartella selezionata è stata aggiunta correttamente."
        msg(2, i) = "Le dossier sélectionné a été ajouté correctement."
        msg(3, i) = "Der ausgewählte Ordner wurde korrekt hinzugefügt."
        msg(4, i) = "La carpeta seleccionada se ha agregado correctamente."
        msg(5, i) = "A pasta selecionada foi adicionada corretamente."
        msg(6, i) = "Выбранная папка была добавлена правильно."

        i += 1
        msg(0, i) = "Error checking..."
        msg(1, i) = "Controllo degli errori..."
        msg(2, i) = "La vérification des erreurs..."
        msg(3, i) = "Fehlerüberprüfung..."
        msg(4, i) = "Comprobación de errores..."
        msg(5, i) = "Verificação de erros..."
        msg(6, i) = "Проверка ошибок..."

        i += 1
        msg(0, i) = "Error code: "
        msg(1, i) = "Codice errore: "
        msg(2, i) = "Code d'erreur: "
        msg(3, i) = "Fehlercode: "
        msg(4, i) = "Código de error: "
        msg(5, i) = "Código de erro: "
        msg(6, i) = "Код ошибки: "


        i += 1
        msg(0, i) = "Test of null path."
        msg(1, i) = "Test di percorso nullo."
        msg(2, i) = "Test du chemin nul."
        msg(3, i) = "Test des Nullpfades."
        msg(4, i) = "Prueba de camino nulo."
        msg(5, i) = "Teste de caminho nulo."
        msg(6, i) = "Тест нулевого пути."


        i += 1
        msg(0, i) = "Existence test of the folder."
        msg(1, i) = "Test di esistenza della cartella."
        msg(2, i) = "Test d'existence du dossier."
        msg(3, i) = "Existenztest des Ordners."
        msg(4, i) = "Prueba de existencia de la carpeta."
        msg(5, i) = "Teste de existência da pasta."
        msg(6, i) = "Проверка существования папки."


        i += 1
        msg(0, i) = "Test for not exceeding the maximum number of folders."
        msg(1, i) = "Test di non superamento del numero massimo di cartelle."
        msg(2, i) = "Testez pour ne pas dépasser le nombre maximum de dossiers."
        msg(3, i) = "Prüfen Sie, ob die maximale Anzahl von Ordnern überschritten wurde."
        msg(4, i) = "Prueba para no exceder el número máximo de carpetas."
        msg(5, i) = "Teste para não exceder o número máximo de pastas."
        msg(6, i) = "Проверьте, не превышено ли максимальное количество папок."


        i += 1
        msg(0, i) = "Test of coincidence between folders destination/source."
        msg(1, i) = "Test di coincidenza tra le cartelle destinazione/origine."
        msg(2, i) = "Test de coïncidence entre les dossiers de destination/source."
        msg(3, i) = "Übereinstimmungstest zwischen Ziel/Quellordnern."
        msg(4, i) = "Prueba de coincidencia entre las carpetas de origen/destino."
        msg(5, i) = "Teste de coincidência entre pastas de destino/origem."
        msg(6, i) = "Проверка совпадения между папками назначения/источника."

        i += 1
        msg(0, i) = "Inclusion test between destination/source folders."
        msg(1, i) = "Test di inclusione tra le cartelle destinazione/origine."
        msg(2, i) = "Test d'inclusion entre les dossiers de destination/source."
        msg(3, i) = "Einbeziehungstest zwischen Ziel/Quellordnern."
        msg(4, i) = "Prueba de inclusión entre carpetas de destino/origen."
        msg(5, i) = "Teste de inclusão entre pastas de destino/origem."
        msg(6, i) = "Тест включения между папками назначения/источника."

        i += 1
        msg(0, i) = "Inclusion test between source/destination folders."
        msg(1, i) = "Test di inclusione tra le cartelle origine/destinazione."
        msg(2, i) = "Test d'inclusion entre les dossiers source/destination."
        msg(3, i) = "Einbeziehungstest zwischen Quell/Zielordnern."
        msg(4, i) = "Prueba de inclusión entre carpetas de origen/destino."
        msg(5, i) = "Teste de inclusão entre pastas de origem/destino."
        msg(6, i) = "Тест включения между исходной/целевой папками."


        i = 98
        msg(0, i) = "Test failed"
        msg(1, i) = "Test non superato"
        msg(2, i) = "Le test a échoué"
        msg(3, i) = "Test fehlgeschlagen"
        msg(4, i) = "Prueba fallida"
        msg(5, i) = "Teste falhou"
        msg(6, i) = "Тест не пройден"

        i = 99
        msg(0, i) = "Test passed"
        msg(1, i) = "Test superato"
        msg(2, i) = "Test passé"
        msg(3, i) = "Test bestanden"
        msg(4, i) = "Prueba aprobada"
        msg(5, i) = "O teste passou"
        msg(6, i) = "Тест прошел"

        If Verboso = True Then
            SEZ_LOG.LINE("━"c, 60, 0)
            SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 10))
            SEZ_LOG.LINE("━"c, 60, 0)
        End If

        Dim n_test As Integer = 0


        '='=============================================	'Path null 
        If Cartella = "" Then
            Dim msgerr As String = msg(OPZ_Linguaggio, 1) & """" & Cartella & """ " & vbNewLine & vbNewLine & msg(OPZ_Linguaggio, 0) & msg(OPZ_Linguaggio, 2).ToUpper

            mError = 1
            If Verboso = True Then
                SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 0) & msg(OPZ_Linguaggio, 2))
                SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 1) & Cartella)
                SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 11) & mError.ToString)

                SEZ_LOG.WRITE("✘ " & msg(OPZ_Linguaggio, 98))
                SEZ_LOG.LINE("━"c, 60, 0)

                MSGBOX_SHOW_ERROR(msgerr, s_Sub, mError, False)
            End If

            If STATUS_JOB_is_STOPPED = True Then
                SEZ_LOG.WRITE("Stop the subroutine > " & s_Sub)
                JOB_STARTED_PANEL_ACTIVED(True, True, False, False, True)
                Return 99999
            Else
                Return mError
            End If
        Else
            If Verboso = True Then
                SEZ_LOG.WRITE(Format(n_test, "(00):") & " " & msg(OPZ_Linguaggio, 12))
                SEZ_LOG.WRITE("✔ " & msg(OPZ_Linguaggio, 99))
                SEZ_LOG.LINE("━"c, 60, 0)
            End If
        End If

        '='=============================================	'Directory Check Exists
        n_test += 1
        If Verboso = True Then SEZ_LOG.WRITE(Format(n_test, "(00):") & " " & msg(OPZ_Linguaggio, 13))
        If Not IO.Directory.Exists(Cartella) = True Then
            Dim msgerr As String = msg(OPZ_Linguaggio, 1) & """" & Cartella & """ " & vbNewLine & vbNewLine & msg(OPZ_Linguaggio, 0) & msg(OPZ_Linguaggio, 3).ToUpper

            mError = 2
            If Verboso = True Then
                SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 0) & msg(OPZ_Linguaggio, 3))
                SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 1) & Cartella)
                SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 11) & mError.ToString)

                SEZ_LOG.WRITE("✘ " & msg(OPZ_Linguaggio, 98))
                SEZ_LOG.LINE("━"c, 60, 0)

                MSGBOX_SHOW_ERROR(msgerr, s_Sub, mError, False)
            End If

            If STATUS_JOB_is_STOPPED = True Then
                SEZ_LOG.WRITE("Stop the subroutine > " & s_Sub)
                JOB_STARTED_PANEL_ACTIVED(True, True, False, False, True)
                Return 99999
            Else
                Return mError
            End If
        Else
            If Verboso = True Then
                SEZ_LOG.WRITE("✔ " & msg(OPZ_Linguaggio, 99))
                SEZ_LOG.LINE("━"c, 60, 0)
            End If
        End If

        '='=============================================	'Test del numero massimo di cartelle di origine
        n_test += 1
        ' The count includes the folder ADD_SOURCE has just appended. With MAX_N_Cartelle_Origine
        ' 2, a third pick makes Count 3 and fails with code 4, and ADD_SOURCE rolls the pick back.
        If Verboso = True Then SEZ_LOG.WRITE(Format(n_test, "(00):") & " " & msg(OPZ_Linguaggio, 14))
        'Controllo che il numero delle cartelle non superi il massimo MAX_N_Cartelle_Origine
        If Main.ListBox_Folders.Items.Count > MAX_N_Cartelle_Origine Then
            Dim msgerr As String = msg(OPZ_Linguaggio, 1) & """" & Cartella & """" & vbNewLine & vbNewLine & msg(OPZ_Linguaggio, 0) & msg(OPZ_Linguaggio, 4).ToUpper

            mError = 4
            If Verboso = True Then
                SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 0) & msg(OPZ_Linguaggio, 4))
                SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 1) & Cartella)

                SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 11) & mError.ToString)

                SEZ_LOG.WRITE("✘ " & msg(OPZ_Linguaggio, 98))
                SEZ_LOG.LINE("━"c, 60, 0)

                MSGBOX_SHOW_ERROR(msgerr, s_Sub, mError, False)
            End If

            If STATUS_JOB_is_STOPPED = True Then
                SEZ_LOG.WRITE("Stop the subroutine > " & s_Sub)
                JOB_STARTED_PANEL_ACTIVED(True, True, False, False, True)
                Return 99999
            Else
                Return mError
            End If
        Else
            If Verboso = True Then
                SEZ_LOG.WRITE("✔ " & msg(OPZ_Linguaggio, 99))
                SEZ_LOG.LINE("━"c, 60, 0)
            End If
        End If

        '='=============================================	'Test di coincidenza tra le Cartella destinazione e le cartelle di origine
        n_test += 1
        If Verboso = True Then SEZ_LOG.WRITE(Format(n_test, "(00):") & " " & msg(OPZ_Linguaggio, 15))
        For Each strFolder As String In Main.ListBox_Folders.Items
            ' Compares the destination shown in Cartella_Dest_Label with every source, the new one
            ' included; picking a source equal to the current destination, for example both
            ' "D:\OUT", fails with 8. The message and log name the label's path, not the new
            ' folder.
            If Main.Cartella_Dest_Label.Text = strFolder Then
                Dim msgerr As String = msg(OPZ_Linguaggio, 1) & """" & Main.Cartella_Dest_Label.Text & """ " & vbNewLine & vbNewLine & msg(OPZ_Linguaggio, 0) & msg(OPZ_Linguaggio, 5).ToUpper

                mError = 8
                If Verboso = True Then
                    SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 0) & msg(OPZ_Linguaggio, 5))
                    SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 1) & Main.Cartella_Dest_Label.Text)

                    SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 11) & mError.ToString)

                    SEZ_LOG.WRITE("✘ " & msg(OPZ_Linguaggio, 98))
                    SEZ_LOG.LINE("━"c, 60, 0)

                    MSGBOX_SHOW_ERROR(msgerr, s_Sub, mError, False)
                End If
                If STATUS_JOB_is_STOPPED = True Then
                    SEZ_LOG.WRITE("Stop the subroutine > " & s_Sub)
                    JOB_STARTED_PANEL_ACTIVED(True, True, False, False, True)
                    Return 99999
                Else
                    Return mError
                End If
            End If
        Next
        If Verboso = True Then
            SEZ_LOG.WRITE("✔ " & msg(OPZ_Linguaggio, 99))
            SEZ_LOG.LINE("━"c, 60, 0)
        End If

        '='=============================================	'Inclusione della Cartella destinazione nelle Cartella di origine
        n_test += 1
        If Verboso = True Then SEZ_LOG.WRITE(Format(n_test, "(00):") & " " & msg(OPZ_Linguaggio, 16))
        ' Uguali counts entries equal to the new folder as the loop walks, so only the first such
        ' entry is skipped.
        Dim Uguali As Integer = 0
        For Each strFolder As String In Main.ListBox_Folders.Items
            ' The new folder is itself in the list and would match itself as a substring, so its
            ' first equal entry is skipped. A second copy of the same path matches and fails.
            If strFolder = Cartella Then Uguali += 1
            If strFolder = Cartella AndAlso Uguali = 1 Then Continue For
            ' Looks for each other source, closed and upper-cased, inside the new folder. A new
            ' "C:\DATA\IN" with "C:\DATA" already listed finds it at position 1 of "C:\DATA\IN\"
            ' and fails with 16.
            Dim pos As Integer = InStr(CARTELLA_CHIUSA(Cartella.ToUpper), CARTELLA_CHIUSA(strFolder.ToUpper))
            If pos <> 0 Then
                Dim msgerr As String = msg(OPZ_Linguaggio, 1) & """" & Cartella & """ " & vbNewLine & vbNewLine & msg(OPZ_Linguaggio, 0) & msg(OPZ_Linguaggio, 6).ToUpper

                mError = 16
                If Verboso = True Then
                    SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 0) & msg(OPZ_Linguaggio, 6))
                    SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 1) & Cartella)
                    SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 1) & strFolder)

                    SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 11) & mError.ToString)

                    SEZ_LOG.WRITE("✘ " & msg(OPZ_Linguaggio, 98))
                    SEZ_LOG.LINE("━"c, 60, 0)

                    MSGBOX_SHOW_ERROR(msgerr, s_Sub, mError, False)
                End If

                If STATUS_JOB_is_STOPPED = True Then
                    SEZ_LOG.WRITE("Stop the subroutine > " & s_Sub)
                    JOB_STARTED_PANEL_ACTIVED(True, True, False, False, True)
                    Return 99999
                Else
                    Return mError
                End If
            End If
        Next
        If Verboso = True Then
            SEZ_LOG.WRITE("✔ " & msg(OPZ_Linguaggio, 99))
            SEZ_LOG.LINE("━"c, 60, 0)
        End If


        '='=============================================	'Inclusione delle Cartella di origine nella Cartella destinazione
        n_test += 1
        If Verboso = True Then SEZ_LOG.WRITE(Format(n_test, "(00):") & " " & msg(OPZ_Linguaggio, 17))
        For Each strFolder As String In Main.ListBox_Folders.Items
            ' Every entry equal to the new folder is skipped here, not just the first, so a
            ' duplicate can never fail this test; duplicates are already rejected by the test
            ' above.
            If strFolder = Cartella Then Continue For
            ' Looks for the new folder inside each other source. A new "C:\DATA" with "C:\DATA\IN"
            ' listed finds "C:\DATA\" at position 1 of "C:\DATA\IN\" and gives code 32, while a
            ' listed "C:\DATABASE" does not match.
            Dim pos As Integer = InStr(CARTELLA_CHIUSA(strFolder.ToUpper), CARTELLA_CHIUSA(Cartella.ToUpper))
            If pos <> 0 Then
                Dim msgerr As String = msg(OPZ_Linguaggio, 1) & """" & Cartella & """ " & vbNewLine & vbNewLine & msg(OPZ_Linguaggio, 0) & msg(OPZ_Linguaggio, 7).ToUpper

                mError = 32
                If Verboso = True Then
                    SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 0) & msg(OPZ_Linguaggio, 7))
                    SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 1) & Cartella)
                    SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 1) & strFolder)

                    SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 11) & mError.ToString)

                    SEZ_LOG.WRITE("✘ " & msg(OPZ_Linguaggio, 98))
                    SEZ_LOG.LINE("━"c, 60, 0)

                    MSGBOX_SHOW_ERROR(msgerr, s_Sub, mError, False)
                End If
                If STATUS_JOB_is_STOPPED = True Then
                    SEZ_LOG.WRITE("Stop the subroutine > " & s_Sub)
                    JOB_STARTED_PANEL_ACTIVED(True, True, False, False, True)
                    Return 99999
                Else
                    Return mError
                End If
            End If
        Next
        If Verboso = True Then
            SEZ_LOG.WRITE("✔ " & msg(OPZ_Linguaggio, 99))
            SEZ_LOG.LINE("━"c, 60, 0)
        End If

        '='=============================================	
        n_test += 1
        If Verboso = True Then
            SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 9))
            SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 0) & "0")
            SEZ_LOG.WRITE("✔ " & msg(OPZ_Linguaggio, 8))
            SEZ_LOG.LINE("━"c, 60, 0)
        End If
        ' A 0 lets ADD_SOURCE keep the new entry; the counter and Label7 were already raised
        ' before the check, so nothing more needs updating.
        Return 0
    End Function

    ''' <summary>
    ''' Lets the user pick one source folder, appends and selects it, raises the counter and Label7,
    ''' then validates it with SOURCES_CHECK_ERROR in verbose mode. True means the folder stayed in
    ''' the list. False means the dialog was cancelled or failed, or the check rejected the folder
    ''' and every change was undone.
    ''' </summary>
    Public Shared Function ADD_SOURCE() As Boolean

        Dim st As New StackTrace
        Dim s_Sub As String = "{" & Replace(st.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & st.GetFrame(0).GetMethod.Name & "}"
        SEZ_LOG.SUBROUTINE(s_Sub)

        Dim i As Integer = 0
        Dim msg(6, 1) As String

        'Aggiunge la cartella specificata alla risorsa
        i = 0
        msg(0, i) = "Folder: "
        msg(1, i) = "Cartella: "
        msg(2, i) = "Dossier: "
        msg(3, i) = "Ordner: "
        msg(4, i) = "Carpeta: "
        msg(5, i) = "Pasta: "
        msg(6, i) = "Папка: "

        i += 1
        msg(0, i) = "No folder selected."
        msg(1, i) = "Nessuna cartella selezionata."
        msg(2, i) = "Aucun dossier sélectionné."
        msg(3, i) = "Kein Ordner ausgewählt."
        msg(4, i) = "Sin carpeta seleccionada."
        msg(5, i) = "Nenhuma pasta selecionada."
        msg(6, i) = "Нет папка не выбраны."

        Dim foldersSelected As String = ""

        Try
            ' A cancelled dialog leaves the path empty, which is treated as no choice.
            If Main.FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then foldersSelected = Main.FolderBrowserDialog1.SelectedPath
        Catch ex As Exception
            ' Err.Number carries the VB error number of the caught exception and goes to the box
            ' as the code. The list and counter have not been touched yet, so no rollback is
            ' needed.
            MSGBOX_SHOW_ERROR(ex.Message, s_Sub, Err.Number, True)
            Return False
        End Try

        If foldersSelected <> "" Then
            Main.ListBox_Folders.Items.Add(foldersSelected)
            SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 0) & foldersSelected)
            '***************************************************************************************************	
            Main.ListBox_Folders.SelectedIndex = Main.ListBox_Folders.Items.Count - 1
            '***************************************************************************************************
            STATUS_N_Cartelle_Origine += 1
            ' Label7 shows how many more sources may be added: with MAX_N_Cartelle_Origine 2, the
            ' first accepted folder makes it 1 and the second 0. The Integer becomes text by
            ' implicit conversion.
            Main.Label7.Text = MAX_N_Cartelle_Origine - STATUS_N_Cartelle_Origine

            ' The new folder is already in the list and counted before this check runs. That is
            ' why the count test uses ">" and why the two inclusion tests skip the first entry equal
            ' to the new folder.
            Dim n As Integer = SOURCES_CHECK_ERROR(foldersSelected, True)

            If n <> 0 Then
                ' Any nonzero code undoes the addition, and False is returned.
                '***************************************************************************************************
                STATUS_N_Cartelle_Origine -= 1
                Main.Label7.Text = MAX_N_Cartelle_Origine - STATUS_N_Cartelle_Origine
                ' The new folder was appended last, so removing the last item takes back exactly
                ' that entry.
                Main.ListBox_Folders.Items.RemoveAt(Main.ListBox_Folders.Items.Count - 1)
                ' Selection moves to the new last item. When the list becomes empty this is -1,
                ' which leaves nothing selected.
                Main.ListBox_Folders.SelectedIndex = Main.ListBox_Folders.Items.Count - 1
                '***************************************************************************************************
                Return False
            End If

            Return True
        End If

        ' Reached only when no path was chosen. The log gets the folder label followed by the
        ' no-selection text, and False tells the caller that nothing changed.
        SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 0) & msg(OPZ_Linguaggio, 1))
        Return False
    End Function

    ''' <summary>
    ''' Asks for confirmation, then removes the item selected in ListBox_Folders and lowers the
    ''' counter and Label7. False covers both a declined question and a failed removal.
    ''' </summary>
    Public Shared Function REMOVE_SOURCE() As Boolean

        Dim st As New StackTrace
        Dim s_Sub As String = "{" & Replace(st.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & st.GetFrame(0).GetMethod.Name & "}"
        SEZ_LOG.SUBROUTINE(s_Sub)


        Dim i As Integer = 0
        Dim msg(6, 2) As String

        'Richiedi conferma rimozione cartella selezionata
        i = 0
        msg(0, i) = "Remove the selected folder?"
        msg(1, i) = "Rimuovere la cartella selezionata?"
        msg(2, i) = "Supprimer le dossier sélectionné?"
        msg(3, i) = "Den ausgewählten Ordner entfernen?"
        msg(4, i) = "¿Eliminar la carpeta seleccionada?"
        msg(5, i) = "Remover a pasta selecionada?"
        msg(6, i) = "Удалить выбранную папку?"

        i += 1
        msg(0, i) = "Folder: "
        msg(1, i) = "Cartella: "
        msg(2, i) = "Dossier: "
        msg(3, i) = "Ordner: "
        msg(4, i) = "Carpeta: "
        msg(5, i) = "Pasta: "
        msg(6, i) = "Папка: "

        'Resp può essere: vbYes / vbNo / vbCancel
        Dim resp As DialogResult = MSGBOX_SHOW_QUESTION(msg(OPZ_Linguaggio, 0))
        ' Only Yes proceeds; any other answer, including closing the box, returns False with
        ' nothing changed.
        If resp = DialogResult.Yes Then
            Try
                ' With nothing selected, SelectedIndex is -1 and reading that item throws. Control
                ' then goes to Catch before anything is removed, and the counter stays as it was.
                SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 1) + Main.ListBox_Folders.Items.Item(Main.ListBox_Folders.SelectedIndex))
                Main.ListBox_Folders.Items.RemoveAt(Main.ListBox_Folders.SelectedIndex)
            Catch ex As Exception
                MSGBOX_SHOW_ERROR(ex.Message, s_Sub, Err.Number, True)
                Return False
            End Try
            ' The counter falls only after RemoveAt has succeeded, which keeps it in step with the
            ' list.
            STATUS_N_Cartelle_Origine -= 1
            Main.Label7.Text = MAX_N_Cartelle_Origine - STATUS_N_Cartelle_Origine
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Hands Path to Process.Start and returns True, or shows the error and returns False when the
    ''' start throws, for example for a path that no longer exists. With no As clause the function
    ''' returns Object, so callers receive a boxed Boolean.
    ''' </summary>
    Public Shared Function OPEN(ByVal Path As String)

        Dim st As New StackTrace
        Dim s_Sub As String = "{" & Replace(st.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & st.GetFrame(0).GetMethod.Name & "}"
        SEZ_LOG.SUBROUTINE(s_Sub)

        Dim i As Integer = 0
        Dim msg(6, 0) As String


        i = 0
        msg(0, i) = "Folder: "
        msg(1, i) = "Cartella: "
        msg(2, i) = "Dossier: "
        msg(3, i) = "Ordner: "
        msg(4, i) = "Carpeta: "
        msg(5, i) = "Pasta: "
        msg(6, i) = "Папка: "

        Try

            SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 0) & Path)
            Process.Start(Path)

        Catch ex As Exception
            MSGBOX_SHOW_ERROR(ex.Message, s_Sub, Err.Number, True)
            Return False
        End Try

        Return True
    End Function


    ''' <summary>
    ''' Asks for confirmation, then clears every source, resets the counter to 0 and sets Label7
    ''' back to the full MAX_N_Cartelle_Origine. Returns True only when the list was cleared.
    ''' </summary>
    Public Shared Function REMOVE_ALL() As Boolean

        Dim st As New StackTrace
        Dim s_Sub As String = "{" & Replace(st.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & st.GetFrame(0).GetMethod.Name & "}"
        SEZ_LOG.SUBROUTINE(s_Sub)

        Dim i As Integer = 0
        Dim msg(6, 1) As String

        i = 0
        msg(0, i) = "Remove all source folders?"
        msg(1, i) = "Rimuovere tutte le cartelle di origine?"
        msg(2, i) = "Enlever tous les dossiers source?"
        msg(3, i) = "Alle Quellordner entfernen?"
        msg(4, i) = "¿Eliminar todas las carpetas de origen?"
        msg(5, i) = "Remova todas as pastas de origem?"
        msg(6, i) = "Удалить все исходные папки?"

        i += 1
        msg(0, i) = "The source folders have been removed."
        msg(1, i) = "Le cartelle di origine sono state rimosse."
        msg(2, i) = "Les dossiers sources ont été supprimés."
        msg(3, i) = "Die Quellordner wurden entfernt."
        msg(4, i) = "Se han eliminado las carpetas de origen."
        msg(5, i) = "As pastas de origem foram removidas."
        msg(6, i) = "Исходные папки были удалены."


        'Resp può essere: vbYes / vbNo / vbCancel
        Dim resp As DialogResult = MSGBOX_SHOW_QUESTION(msg(OPZ_Linguaggio, 0))

        If resp = DialogResult.Yes Then
            Try
                Main.ListBox_Folders.Items.Clear()
            Catch ex As Exception
                MSGBOX_SHOW_ERROR(ex.Message, s_Sub, Err.Number, True)
                Return False
            End Try
            ' The counter is reset only after Clear has succeeded; a failed Clear returns False
            ' with the counter and label unchanged.
            STATUS_N_Cartelle_Origine = 0
            Main.Label7.Text = MAX_N_Cartelle_Origine - STATUS_N_Cartelle_Origine
            SEZ_LOG.WRITE(msg(OPZ_Linguaggio, 1))
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Lets the user pick a destination and keeps it only if DESTINATION_CHK_ERROR returns 0. The
    ''' Byte result is 255 when the label and STATUS_Cartella_Destinazione were set for the new
    ''' folder, and 0 otherwise. STATUS_Cartella_Destinazione is False after any 0 result, even when
    ''' an earlier destination stays on the label.
    ''' </summary>
    Public Shared Function SET_DESTINATION() As Byte

        Dim st As New StackTrace
        Dim s_Sub As String = "{" & Replace(st.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & st.GetFrame(0).GetMethod.Name & "}"
        SEZ_LOG.SUBROUTINE(s_Sub)

        ' Saves the previous destination so that a rejected pick leaves the label showing it.
        Dim CartellaOLD As String = Main.Cartella_Dest_Label.Text
        Dim i As Integer = 0
        Dim msg(6, 0) As String

        i = 0
        msg(0, i) = "Folder: "
        msg(1, i) = "Cartella: "
        msg(2, i) = "Dossier: "
        msg(3, i) = "Ordner: "
        msg(4, i) = "Carpeta: "
        msg(5, i) = "Pasta: "
        msg(6, i) = "Папка: "

        Dim strFolder As String = ""
        Try
            ' A cancelled dialog leaves strFolder empty. The empty path still goes through the
            ' check, which fails with code 1, shows the no-folder error and keeps the old label.
            If Main.FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then strFolder = Main.FolderBrowserDialog1.SelectedPath
        Catch ex As Exception
            MSGBOX_SHOW_ERROR(ex.Message, s_Sub, Err.Number, True)
            ' When the dialog itself throws, the label is set to "..." instead of the old path,
            ' and no check runs.
            Main.Cartella_Dest_Label.Text = "..."
            STATUS_Cartella_Destinazione = False
            Return 0
        End Try


        '=============================================	
        Dim n As Integer = DESTINATION_CHK_ERROR(strFolder, True)

        ' Any nonzero result rejects the pick, including 99999 for a stopped job.
        If n <> 0 Then
            Main.Cartella_Dest_Label.Text = CartellaOLD
            STATUS_Cartella_Destinazione = False
            Return 0
        Else
            ' The flag is raised only on a 0 result and together with the label change, so in this
            ' class a True flag always comes with a checked folder on the label.
            STATUS_Cartella_Destinazione = True
            Main.Cartella_Dest_Label.Text = strFolder
            Return 255
        End If

    End Function

End Class
