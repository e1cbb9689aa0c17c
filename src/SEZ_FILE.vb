' Keeps the file-type checkboxes on Main in step with the job's extension filter, collects a job's
' source files, and carries out per-file copy, move, recycle and delete actions with progress
' reporting. Two shared values carry the filter: the ten-character flag string JOB_Custom_Stringa,
' which LOAD and EXTS_CUSTOM_LOAD read and EXTS_CUSTOM_SAVE writes, and the comma-separated list
' JOB_Estensioni_Personalizzate, which CHK_ERROR validates and SCANNING applies. FULL_SCAN resets
' the counters and fills STATUS_File_Origine by having SCANNING walk each source folder, with
' TrovaCartelle supplying the subfolders. SHOW_FILE_LIST then maps those entries onto destination
' paths and writes both lists to a text file. FILE_COPY, FILE_CUT, FILE_RECICLE and FILE_KILL each
' handle one file, push byte counts into the shared STATUS_ and PROGRESS_BAR_ fields, and on
' failure return -1 and set STATUS_JOB_is_STOPPED; CHK_DISK_SPACE compares the scanned total
' against free space on the target drive.
Imports System.IO

Public Class SEZ_FILE
    ''' <summary>
    ''' Restores the ten checkboxes from JOB_Custom_Stringa, one character per box in the order
    ''' SF_audio, SF_video, SF_immagini, SF_documenti, SF_compressi, SF_temp, SF_backup, SF_exe_sys,
    ''' SF_cd_dvd, SF_frequenti, then picks the extension-mode radio button. The string must have at
    ''' least ten characters, or indexing throws. Val reads each character as a digit, so any
    ''' non-zero digit checks its box, while '0' or a non-digit character clears it.
    ''' </summary>
    Public Shared Sub LOAD()
        Dim Stringa_Modified() As Char = JOB_Custom_Stringa.ToCharArray
        'LOAD SFs
        If Val(Stringa_Modified(0)) = 0 Then
            Main.SF_audio.Checked = False
        Else
            Main.SF_audio.Checked = True
        End If
        If Val(Stringa_Modified(1)) = 0 Then
            Main.SF_video.Checked = False
        Else
            Main.SF_video.Checked = True
        End If
        If Val(Stringa_Modified(2)) = 0 Then
            Main.SF_immagini.Checked = False
        Else
            Main.SF_immagini.Checked = True
        End If
        If Val(Stringa_Modified(3)) = 0 Then
            Main.SF_documenti.Checked = False
        Else
            Main.SF_documenti.Checked = True
        End If
        If Val(Stringa_Modified(4)) = 0 Then
            Main.SF_compressi.Checked = False
        Else
            Main.SF_compressi.Checked = True
        End If
        If Val(Stringa_Modified(5)) = 0 Then
            Main.SF_temp.Checked = False
        Else
            Main.SF_temp.Checked = True
        End If
        If Val(Stringa_Modified(6)) = 0 Then
            Main.SF_backup.Checked = False
        Else
            Main.SF_backup.Checked = True
        End If
        If Val(Stringa_Modified(7)) = 0 Then
            Main.SF_exe_sys.Checked = False
        Else
            Main.SF_exe_sys.Checked = True
        End If
        If Val(Stringa_Modified(8)) = 0 Then
            Main.SF_cd_dvd.Checked = False
        Else
            Main.SF_cd_dvd.Checked = True
        End If
        If Val(Stringa_Modified(9)) = 0 Then
            Main.SF_frequenti.Checked = False
        Else
            Main.SF_frequenti.Checked = True
            ' SF_frequenti is the only box that re-runs EXTS_CUSTOM_SAVE here, which disables and
            ' clears the other nine boxes and replaces the extension list. When it is unchecked,
            ' LOAD leaves JOB_Estensioni_Personalizzate and the text box as they were.
            EXTS_CUSTOM_SAVE()
        End If

        ' A three-letter code selects the mode. An empty or unrecognised value falls back to the
        ' all-files button, the same as "ALL".
        Select Case JOB_Modalita_Estensioni
            Case "ALL"
                Main.RadioButton_ALL_file.Checked = True
            Case "COM"
                Main.RadioButton_COMMON.Checked = True
            Case "CUS"
                Main.RadioButton_CUSTOM.Checked = True
            Case Else
                Main.RadioButton_ALL_file.Checked = True
        End Select
    End Sub
    ''' <summary>
    ''' Same mapping as LOAD, but stricter: only the character '1' checks a box, so '2' or a space
    ''' clears it. The raw string is logged first. The method always ends with EXTS_CUSTOM_SAVE,
    ''' which rebuilds the extension list and rewrites JOB_Custom_Stringa in pure 0/1 form; for
    ''' example, '1x00000000' comes back as '1000000000'.
    ''' </summary>
    Public Shared Sub EXTS_CUSTOM_LOAD()
        SEZ_LOG.WRITE(JOB_Custom_Stringa)

        Dim Stringa_Modified() As Char = JOB_Custom_Stringa.ToCharArray
        'LOAD SFs
        If Stringa_Modified(0) = "1" Then
            Main.SF_audio.Checked = True
        Else
            Main.SF_audio.Checked = False
        End If
        If Stringa_Modified(1) = "1" Then
            Main.SF_video.Checked = True
        Else
            Main.SF_video.Checked = False
        End If
        If Stringa_Modified(2) = "1" Then
            Main.SF_immagini.Checked = True
        Else
            Main.SF_immagini.Checked = False
        End If
        If Stringa_Modified(3) = "1" Then
            Main.SF_documenti.Checked = True
        Else
            Main.SF_documenti.Checked = False
        End If
        If Stringa_Modified(4) = "1" Then
            Main.SF_compressi.Checked = True
        Else
            Main.SF_compressi.Checked = False
        End If
        If Stringa_Modified(5) = "1" Then
            Main.SF_temp.Checked = True
        Else
            Main.SF_temp.Checked = False
        End If
        If Stringa_Modified(6) = "1" Then
            Main.SF_backup.Checked = True
        Else
            Main.SF_backup.Checked = False
        End If
        If Stringa_Modified(7) = "1" Then
            Main.SF_exe_sys.Checked = True
        Else
            Main.SF_exe_sys.Checked = False
        End If
        If Stringa_Modified(8) = "1" Then
            Main.SF_cd_dvd.Checked = True
        Else
            Main.SF_cd_dvd.Checked = False
        End If
        If Stringa_Modified(9) = "1" Then
            Main.SF_frequenti.Checked = True
        Else
            Main.SF_frequenti.Checked = False
        End If

        EXTS_CUSTOM_SAVE()
    End Sub
    ''' <summary>
    ''' Rebuilds JOB_Estensioni_Personalizzate and JOB_Custom_Stringa from the checkboxes and shows
    ''' the list in TextBox_EXTs. Each checked category appends its Estensioni_F_ list followed by a
    ''' comma. For example, with only SF_audio and SF_video checked, the flags are '1100000000' and
    ''' the list is the audio list, a comma, then the video list, with the final comma trimmed
    ''' further down.
    ''' </summary>
    Public Shared Sub EXTS_CUSTOM_SAVE()
        ' Ten slots, indexes 0 to 9, one per checkbox. Every slot is assigned in one branch or the
        ' other below, so the joined string is always ten characters long.
        Dim Stringa_Modified(9) As Char

        ' Cleared first so that repeated calls do not accumulate categories from earlier runs.
        JOB_Estensioni_Personalizzate = ""
        'LOAD SFs
        If Main.SF_audio.Checked = True Then
            JOB_Estensioni_Personalizzate &= Estensioni_F_AUDIO & ","
            Stringa_Modified(0) = "1"
        Else
            Stringa_Modified(0) = "0"
        End If
        If Main.SF_video.Checked = True Then
            JOB_Estensioni_Personalizzate &= Estensioni_F_VIDEO & ","
            Stringa_Modified(1) = "1"
        Else
            Stringa_Modified(1) = "0"
        End If
        If Main.SF_immagini.Checked = True Then
            JOB_Estensioni_Personalizzate &= Estensioni_F_IMMAGINI & ","
            Stringa_Modified(2) = "1"
        Else
            Stringa_Modified(2) = "0"
        End If
        If Main.SF_documenti.Checked = True Then
            JOB_Estensioni_Personalizzate &= Estensioni_F_DOCUMENTI & ","
            Stringa_Modified(3) = "1"
        Else
            Stringa_Modified(3) = "0"
        End If
        If Main.SF_compressi.Checked = True Then
            JOB_Estensioni_Personalizzate &= Estensioni_F_COMPRESSI & ","
            Stringa_Modified(4) = "1"
        Else
            Stringa_Modified(4) = "0"
        End If
        If Main.SF_temp.Checked = True Then
            JOB_Estensioni_Personalizzate &= Estensioni_F_TEMP & ","
            Stringa_Modified(5) = "1"
        Else
            Stringa_Modified(5) = "0"
        End If
        If Main.SF_backup.Checked = True Then
            JOB_Estensioni_Personalizzate &= Estensioni_F_BACKUP & ","
            Stringa_Modified(6) = "1"
        Else
            Stringa_Modified(6) = "0"
        End If
        If Main.SF_exe_sys.Checked = True Then
            JOB_Estensioni_Personalizzate &= Estensioni_F_EXE_SYS & ","
            Stringa_Modified(7) = "1"
        Else
            Stringa_Modified(7) = "0"
        End If
        If Main.SF_cd_dvd.Checked = True Then
            JOB_Estensioni_Personalizzate &= Estensioni_F_CD_DVD & ","
            Stringa_Modified(8) = "1"
        Else
            Stringa_Modified(8) = "0"
        End If
        ' The frequent option overrides the others: the nine category boxes are disabled and
        ' unchecked, and the list becomes Estensioni_F_FREQUENTI alone. Flags 0 to 8 were recorded
        ' before this branch, so they keep the boxes' earlier state even though the boxes are now
        ' cleared.
        If Main.SF_frequenti.Checked = True Then
            Main.SF_audio.Enabled = False
            Main.SF_backup.Enabled = False
            Main.SF_cd_dvd.Enabled = False
            Main.SF_compressi.Enabled = False
            Main.SF_documenti.Enabled = False
            Main.SF_exe_sys.Enabled = False
            Main.SF_immagini.Enabled = False
            Main.SF_temp.Enabled = False
            Main.SF_video.Enabled = False

            Main.SF_audio.Checked = False
            Main.SF_backup.Checked = False
            Main.SF_cd_dvd.Checked = False
            Main.SF_compressi.Checked = False
            Main.SF_documenti.Checked = False
            Main.SF_exe_sys.Checked = False
            Main.SF_immagini.Checked = False
            Main.SF_temp.Checked = False
            Main.SF_video.Checked = False
            JOB_Estensioni_Personalizzate = Estensioni_F_FREQUENTI
            Stringa_Modified(9) = "1"
        Else
            ' Re-enables the nine boxes whenever the frequent option is off, undoing the lockout
            ' applied by an earlier call.
            Main.SF_audio.Enabled = True
            Main.SF_backup.Enabled = True
            Main.SF_cd_dvd.Enabled = True
            Main.SF_compressi.Enabled = True
            Main.SF_documenti.Enabled = True
            Main.SF_exe_sys.Enabled = True
            Main.SF_immagini.Enabled = True
            Main.SF_temp.Enabled = True
            Main.SF_video.Enabled = True
            Stringa_Modified(9) = "0"
        End If


        JOB_Custom_Stringa = ""
        ' TrimEnd removes every trailing comma, not only the one appended by the last checked
        ' category.
        If Len(JOB_Estensioni_Personalizzate) > 0 Then JOB_Estensioni_Personalizzate = JOB_Estensioni_Personalizzate.TrimEnd(",")
        ' With no category checked the list is empty, and it becomes the '*.*' wildcard. CHK_ERROR
        ' exempts exactly this value, and SCANNING treats it as "no extension filter".
        If JOB_Estensioni_Personalizzate = "" Then
            JOB_Estensioni_Personalizzate = "*.*"
            Main.TextBox_EXTs.Text = JOB_Estensioni_Personalizzate
        End If

        ' Joins the ten flag characters into the string that LOAD and EXTS_CUSTOM_LOAD read back.
        For Each Flag As Char In Stringa_Modified
            JOB_Custom_Stringa &= Flag
        Next

        Main.TextBox_EXTs.Text = JOB_Estensioni_Personalizzate

    End Sub
    ''' <summary>
    ''' Puts '*.*' in TextBox_EXTs when none of the nine category boxes is checked. SF_frequenti is
    ''' not tested, and only the text box changes; JOB_Estensioni_Personalizzate is left as it is.
    ''' </summary>
    Public Shared Sub Reset_EXT_ALL()
        If Main.SF_audio.Checked = False And
            Main.SF_video.Checked = False And
            Main.SF_backup.Checked = False And
            Main.SF_cd_dvd.Checked = False And
            Main.SF_compressi.Checked = False And
            Main.SF_documenti.Checked = False And
            Main.SF_exe_sys.Checked = False And
            Main.SF_immagini.Checked = False And
            Main.SF_temp.Checked = False Then Main.TextBox_EXTs.Text = "*.*"
    End Sub
    ''' <summary>
    ''' Computes a destination path for each scanned source file, writes both lists to the text file
    ''' at ListFile_Path and opens that file with its associated program. It expects
    ''' STATUS_File_Origine as filled by FULL_SCAN. Destinations are computed only when
    ''' STATUS_CHECKUP_OK is set; otherwise every '&lt;' line is left out of the file.
    ''' </summary>
    Public Shared Sub SHOW_FILE_LIST(Optional Verboso As Boolean = True)
        Dim Current_Routine As New Diagnostics.StackTrace
        ' Builds a tag from the current stack frame. Frame 0 is this method, and the dots of its
        ' declaring type's full name become '->', so a type named X.SEZ_FILE yields
        ' '{X->SEZ_FILE->SHOW_FILE_LIST}'.
        Dim Nome_Routine As String = "{" & Replace(Current_Routine.GetFrame(0).GetMethod().ReflectedType.ToString, ".", "->") & "->" & Current_Routine.GetFrame(0).GetMethod.Name & "}"
        If Verboso Then SEZ_LOG.SUBROUTINE(Nome_Routine)

        Dim L As Integer = 0
        ' Message table indexed as lingua(language, message). The first index is OPZ_Linguaggio, 0
        ' to 6 in the order the rows are filled below (English first, Russian last); the second
        ' index is the message number L.
        Dim lingua(6, 5) As String
        L = 0
        lingua(0, L) = "File list"
        lingua(1, L) = "Elenco file"
        lingua(2, L) = "Liste de fichiers"
        lingua(3, L) = "Dateiliste"
        lingua(4, L) = "Lista de archivos"
        lingua(5, L) = "Lista de arquivos"
        lingua(6, L) = "Список файлов"

        L = L + 1
        lingua(0, L) = "Total files: "
        lingua(1, L) = "File totali: "
        lingua(2, L) = "Nombre total de fichiers: "
        lingua(3, L) = "Dateien insgesamt: "
        lingua(4, L) = "Archivos totales: "
        lingua(5, L) = "Total de arquivos: "
        lingua(6, L) = "Всего файлов: "

        L = L + 1
        lingua(0, L) = "No file detected."
        lingua(1, L) = "Nessun file rilevato."
        lingua(2, L) = "Aucun fichier détecté."
        lingua(3, L) = "Keine Datei gefunden."
        lingua(4, L) = "No se detectó ningún archivo."
        lingua(5, L) = "Nenhum arquivo detectado."
        lingua(6, L) = "Файл не обнаружен."

        L = L + 1
        lingua(0, L) = "Creation of the file containing the list."
        lingua(1, L) = "Creazione del file contenente la lista."
        lingua(2, L) = "Création du fichier contenant la liste."
        lingua(3, L) = "Erstellung der Datei mit der Liste."
        lingua(4, L) = "Creación del archivo que contiene la lista."
        lingua(5, L) = "Criação do arquivo que contém a lista."
        lingua(6, L) = "Создание файла, содержащего список."

        L = L + 1
        lingua(0, L) = "Creation of destination files list."
        lingua(1, L) = "Creazione elenco file di di destinazione."
        lingua(2, L) = "Création de la liste des fichiers de destination."
        lingua(3, L) = "Erstellung der Zieldateiliste."
        lingua(4, L) = "Creación de la lista de archivos de destino."
        lingua(5, L) = "Criação da lista de arquivos de destino."
        lingua(6, L) = "Создание списка файлов назначения."

        L = L + 1
        lingua(0, L) = "The text file will be opened with the default program."
        lingua(1, L) = "Il file di testo verrà aperto con il programma predefinito."
        lingua(2, L) = "Le fichier texte sera ouvert avec le programme par défaut."
        lingua(3, L) = "Die Textdatei wird mit dem Standardprogramm geöffnet."
        lingua(4, L) = "El archivo de texto se abrirá con el programa predeterminado."
        lingua(5, L) = "O arquivo de texto será aberto com o programa padrão."
        lingua(6, L) = "Текстовый файл будет открыт программой по умолчанию."

        With Main
            If STATUS_File_Origine.Count < 25 Then ERROR_CHECKING(False, True)
            SEZ_LOG.WRITE(lingua(OPZ_Linguaggio, 4))

            '///CREATION OF DESTINTATION FILES LIST///
            Dim Pos_N_File_Ori As Long = 0
            ' Uses the same upper bound as the source array, so destination i belongs to source i.
            ' Entries for files that lie under no source folder stay Nothing.
            ReDim STATUS_File_Destinazione(STATUS_File_Origine.GetUpperBound(0))
            If STATUS_CHECKUP_OK Then
                ' Pos_N_File_Ori advances once per source entry, matched or not, which keeps the
                ' two arrays aligned by index.
                For Each File_Ori As String In STATUS_File_Origine
                    For Each Folder_Ori In JOB_Cartelle_di_Origine
                        ' InStr returns a 1-based position or 0, so any non-zero position counts
                        ' as a match, not only a prefix. The folder is closed by a directory
                        ' separator, so "C:\Data2\a.txt" does not match "C:\Data". If several
                        ' source folders match, the last one's destination is kept.
                        If InStr(File_Ori, CARTELLA_CHIUSA(Folder_Ori)) Then
                            ' A three-character folder is a drive root such as 'C:\'. The first
                            ' three characters of the file path are cut off and a separator is
                            ' added after the destination, so 'C:\Data\a.txt' becomes
                            ' 'E:\Out\Data\a.txt'.
                            If Folder_Ori.Length = 3 Then
                                STATUS_File_Destinazione(Pos_N_File_Ori) = JOB_Cartella_di_Destinazione & "\" & Right(File_Ori, File_Ori.Length - 3)
                            Else
                                ' Keeps the source folder's own name, as THE_LIST_DEST_CREATOR does:
                                ' "C:\Data\a.txt" goes to "E:\Out\Data\a.txt".
                                STATUS_File_Destinazione(Pos_N_File_Ori) = JOB_Cartella_di_Destinazione & Mid(File_Ori, InStrRev(Folder_Ori, Path.DirectorySeparatorChar), File_Ori.Length)
                            End If
                        End If
                        ' DoEvents runs once per file-and-folder pair, which keeps Main responsive
                        ' while long lists are mapped.
                        Application.DoEvents()
                    Next
                    Pos_N_File_Ori += 1
                Next


            End If

            ' File number 150 is opened with OpenMode.Output, so any earlier list file at
            ' ListFile_Path is replaced. The same number is used by every PrintLine and FileClose
            ' call in this method.
            Try
                SEZ_LOG.WRITE(lingua(OPZ_Linguaggio, 3))

                '///CREATION OF TXT FILE SHOWN IN LIST///
                FileOpen(150, ListFile_Path, OpenMode.Output)
                PrintLine(150, "---------------------------")
                PrintLine(150, lingua(OPZ_Linguaggio, 0)) ' "File list")
                PrintLine(150, "---------------------------")
                ' After FULL_SCAN trims the array, a scan that found nothing has zero entries.
                ' That case gets the single 'No file detected' line instead of the numbered list.
                If STATUS_File_Origine.Count > 0 Then

                    Dim Count_POS_OR As Integer = 0
                    Dim Count_POS_DE As Integer = 0
                    ' Source and destination lines are numbered separately, both starting at
                    ' 00000, e.g. ' > 00000 - C:\Data\a.txt'. Empty slots are skipped without
                    ' taking a number, because Nothing compares equal to "" in Visual Basic. The
                    ' two counters therefore differ when some sources received no destination.
                    For i As Integer = 0 To STATUS_File_Origine.GetUpperBound(0)

                        If STATUS_File_Origine(i) <> "" Then
                            PrintLine(150, " > " & Format(Count_POS_OR, "00000") & " - " & STATUS_File_Origine(i))
                            Count_POS_OR += 1
                        End If
                        If STATUS_File_Destinazione(i) <> "" Then
                            PrintLine(150, " < " & Format(Count_POS_DE, "00000") & " - " & STATUS_File_Destinazione(i))
                            Count_POS_DE += 1
                        End If
                        Application.DoEvents()
                    Next

                    PrintLine(150, "---------------------------")
                    ' Footer with both totals, ending for example in '> 00012; < 00012' when all
                    ' twelve files were mapped.
                    PrintLine(150, lingua(OPZ_Linguaggio, 1) & ": > " & Format(Count_POS_OR, "00000") & "; < " & Format(Count_POS_DE, "00000"))
                    PrintLine(150, "---------------------------")
                Else
                    PrintLine(150, "00000 - " & lingua(OPZ_Linguaggio, 2)) '"Nessun file rilevato.")
                End If
            Catch ex As Exception
                ' Closes the list file before the error box appears, so the handle is released
                ' even when writing fails part-way.
                FileClose(150)
                MSGBOX_SHOW_ERROR(ex, Nome_Routine, Err().Number, True)
            End Try
            FileClose(150)

            '///DESTINATION LIST FILE OPEN DEFAULT APPLICATION///
            SEZ_LOG.WRITE(lingua(OPZ_Linguaggio, 5))
            Try
                ' If the start fails, the error box appears and Main's window state is left
                ' unchanged, because the minimise comes after the start.
                Diagnostics.Process.Start(ListFile_Path)
                .WindowState = FormWindowState.Minimized
            Catch ex As Exception
                MSGBOX_SHOW_ERROR(ex, Nome_Routine, Err().Number, True)
            End Try
        End With
    End Sub
    ''' <summary>
    ''' Validates JOB_Estensioni_Personalizzate. It returns 2 if the list contains a dot or any
    ''' character from Path.GetInvalidPathChars, unless the list is exactly '*.*'; otherwise it
    ''' returns 0. Entries therefore have to be bare extensions such as 'mp3,wav', while '.mp3' or
    ''' 'mp3,*.txt' fail. Log lines and the error box appear only when Verboso is set.
    ''' </summary>
    Public Shared Function CHK_ERROR(Optional Verboso As Boolean = True) As Integer
        Dim Current_Routine As New Diagnostics.StackTrace
        Dim Nome_Routine As String = "{" & Replace(Current_Routine.GetFrame(0).GetMethod().ReflectedType.ToString, ".", "->") & "->" & Current_Routine.GetFrame(0).GetMethod.Name & "}"
        If Verboso Then SEZ_LOG.SUBROUTINE(Nome_Routine)
        Dim ERROR_CODE As Integer = 0
        Dim L As Integer = 0
        ' Only message numbers 0 to 2, 4 to 8, 98 and 99 are assigned below; the other columns of
        ' the table stay Nothing.
        Dim lingua(6, 99) As String
        L = 0
        lingua(0, L) = "Error checking..."
        lingua(1, L) = "Controllo degli errori..."
        lingua(2, L) = "La vérification des erreurs..."
        lingua(3, L) = "Fehlerüberprüfung..."
        lingua(4, L) = "Comprobación de errores..."
        lingua(5, L) = "Verificação de erros..."
        lingua(6, L) = "Проверка ошибок..."

        L = L + 1
        lingua(0, L) = "Error Message: "
        lingua(1, L) = "Messaggio di errore: "
        lingua(2, L) = "Message d'erreur: "
        lingua(3, L) = "Fehlermeldung: "
        lingua(4, L) = "Mensaje de error: "
        lingua(5, L) = "Mensagem de erro: "
        lingua(6, L) = "Сообщение об ошибке: "

        L = L + 1
        lingua(0, L) = "Error code: "
        lingua(1, L) = "Codice errore: "
        lingua(2, L) = "Code d'erreur: "
        lingua(3, L) = "Fehlercode: "
        lingua(4, L) = "Código de error: "
        lingua(5, L) = "Código de erro: "
        lingua(6, L) = "Код ошибки: "

        L = 4
        lingua(0, L) = "Test of file extensions."
        lingua(1, L) = "Test delle estensioni dei file."
        lingua(2, L) = "Test des extensions de fichiers."
        lingua(3, L) = "Test von Dateierweiterungen."
        lingua(4, L) = "Prueba de extensiones de archivo."
        lingua(5, L) = "Teste de extensões de arquivo."
        lingua(6, L) = "Тестирование расширений файлов."

        L = 5
        lingua(0, L) = "Format of the extension list"
        lingua(1, L) = "Formato della lista delle estensioni"
        lingua(2, L) = "Format de la liste des extensions"
        lingua(3, L) = "Format der Liste der Erweiterungen"
        lingua(4, L) = "Formato de la lista de extensiones"
        lingua(5, L) = "Formato da lista de extensões"
        lingua(6, L) = "Формат списка расширений"

        L = 6
        lingua(0, L) = "Default settings"
        lingua(1, L) = "Settaggi a default"
        lingua(2, L) = "Paramètres par défaut"
        lingua(3, L) = "Standardeinstellungen"
        lingua(4, L) = "Configuraciones predeterminadas"
        lingua(5, L) = "Configurações padrão"
        lingua(6, L) = "Настройки по умолчанию"

        L = 7
        lingua(0, L) = "Invalid characters"
        lingua(1, L) = "Caratteri non validi"
        lingua(2, L) = "Caractères non valides"
        lingua(3, L) = "Ungültige Zeichen"
        lingua(4, L) = "Caracteres no válidos"
        lingua(5, L) = "Caracteres inválidos"
        lingua(6, L) = "Недопустимые символы"

        L = 8
        lingua(0, L) = "Extensions list"
        lingua(1, L) = "Lista estensioni"
        lingua(2, L) = "Liste des extensions"
        lingua(3, L) = "Erweiterungsliste"
        lingua(4, L) = "Lista de extensiones"
        lingua(5, L) = "Lista de extensões"
        lingua(6, L) = "Список расширений"

        L = 98
        lingua(0, L) = "Test failed"
        lingua(1, L) = "Test non superato"
        lingua(2, L) = "Le test a échoué"
        lingua(3, L) = "Test fehlgeschlagen"
        lingua(4, L) = "Prueba fallida"
        lingua(5, L) = "Teste falhou"
        lingua(6, L) = "Тест не пройден"

        L = 99
        lingua(0, L) = "Test passed"
        lingua(1, L) = "Test superato"
        lingua(2, L) = "Test passé"
        lingua(3, L) = "Test bestanden"
        lingua(4, L) = "Prueba aprobada"
        lingua(5, L) = "O teste passou"
        lingua(6, L) = "Тест прошел"

        If Verboso Then
            SEZ_LOG.LINE("━"c, 60, 0)
            SEZ_LOG.WRITE(lingua(OPZ_Linguaggio, 4))
            SEZ_LOG.LINE("━"c, 60, 0)
        End If
        Dim Str_Invalid_Path_Char As String = ""
        Dim InvalidPathChars() As Char = IO.Path.GetInvalidPathChars()
        For Each Invalid_Char As Char In InvalidPathChars
            Str_Invalid_Path_Char &= Invalid_Char
        Next
        ' Adding the dot to the set makes any dot in the list fail the test, which is why '*.*'
        ' needs its own exemption below.
        Str_Invalid_Path_Char = "." & Str_Invalid_Path_Char

        If JOB_Estensioni_Personalizzate.IndexOfAny(Str_Invalid_Path_Char) <> -1 And
            JOB_Estensioni_Personalizzate <> "*.*" Then
            ERROR_CODE = 2
            ' The text for the message box is upper-cased, while the log lines below keep normal
            ' case.
            Dim MSG_ERROR As String = (lingua(OPZ_Linguaggio, 1) & lingua(OPZ_Linguaggio, 7)).ToUpper
            If Verboso Then
                SEZ_LOG.WRITE(lingua(OPZ_Linguaggio, 0) & lingua(OPZ_Linguaggio, 3))
                SEZ_LOG.WRITE(lingua(OPZ_Linguaggio, 1) & lingua(OPZ_Linguaggio, 7))
                SEZ_LOG.WRITE(lingua(OPZ_Linguaggio, 2) & ERROR_CODE.ToString)
                SEZ_LOG.WRITE("✘ " & lingua(OPZ_Linguaggio, 98))
                SEZ_LOG.LINE("━"c, 60, 0)
                MSGBOX_SHOW_ERROR(MSG_ERROR, Nome_Routine, ERROR_CODE, False)
            End If
            Return ERROR_CODE
        Else
            If Verboso Then
                SEZ_LOG.WRITE(lingua(OPZ_Linguaggio, 8) & ": " & JOB_Estensioni_Personalizzate)
                SEZ_LOG.WRITE("✔ " & lingua(OPZ_Linguaggio, 99))
                SEZ_LOG.LINE("━"c, 60, 0)
            End If
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Returns the full paths of the immediate subfolders of cartellaTop that contain at least one
    ''' file or folder; empty folders are left out, so SCANNING never visits them. Deeper levels are
    ''' reached because SCANNING calls itself on each folder returned. STATUS_CARTELLA_CURR is set
    ''' to the folder being entered.
    ''' </summary>
    Public Shared Function TrovaCartelle(cartellaTop As String, Verboso As Boolean, Silent As Boolean) As ArrayList
        STATUS_CARTELLA_CURR = cartellaTop
        ' Silent forces Verboso off, so a silent call never shows the error box, whatever Verboso
        ' the caller passed.
        If Silent = True Then Verboso = False
        Dim Nome_Routine_Security As String = "FILE->{TrovaCartelle} "
        Dim listaCartelle As New ArrayList
        Dim cartella As New DirectoryInfo(cartellaTop)
        Try
            For Each cartellaCorr As DirectoryInfo In cartella.GetDirectories("*", SearchOption.TopDirectoryOnly)
                ' GetFileSystemInfos counts both files and folders, so a folder that holds only
                ' subfolders is still listed.
                If cartellaCorr.GetFileSystemInfos.Length <> 0 Then listaCartelle.Add(cartellaCorr.FullName)
                Application.DoEvents()

                TrovaCartelle(cartellaCorr.FullName, Verboso, Silent)
            Next
        Catch ex As Exception
            ' An exception, such as access being denied on a protected folder, ends the loop, and
            ' the folders gathered so far are still returned. The error number is added to
            ' STATUS_ERROR_SUM.
            STATUS_ERROR_SUM += Err().Number
            If Silent = False Then
                If Verboso Then MSGBOX_SHOW_ERROR(ex, Nome_Routine_Security, Err().Number, True)
            End If
        End Try
        Return listaCartelle
    End Function

    ''' <summary>
    ''' Adds the files directly inside strPath that pass the size and extension filters to
    ''' STATUS_File_Origine, then calls itself on each subfolder from TrovaCartelle, so a whole tree
    ''' is collected depth-first. STATUS_N_File_Origine and STATUS_D_File_Origine must already be
    ''' reset and the array allocated, as FULL_SCAN does. Returns 0 on success, 99999 when the job
    ''' is stopped, or the Visual Basic error number of a caught exception.
    ''' </summary>
    Public Shared Function SCANNING(strPath As String, Verboso As Boolean, Silent As Boolean) As Integer

        If Silent = True Then Verboso = False
        Dim Current_Routine As New Diagnostics.StackTrace
        Dim Nome_Routine As String = "{" & Replace(Current_Routine.GetFrame(0).GetMethod().ReflectedType.ToString, ".", "->") & "->" & Current_Routine.GetFrame(0).GetMethod.Name & "}"

        Dim L As Integer = 0
        Dim lingua(6, 1) As String
        L = 0
        lingua(0, L) = "Information: " : lingua(1, L) = "Informazione: " : lingua(2, L) = "Information: " : lingua(3, L) = "Informationen: "
        lingua(4, L) = "Información: " : lingua(5, L) = "Informações: " : lingua(6, L) = "Информация: "
        L = 1
        lingua(0, L) = "{File size}" : lingua(1, L) = "{Dimensione del file}" : lingua(2, L) = "{aille du fichier}"
        lingua(3, L) = "{Dateigröße}" : lingua(4, L) = "{Tamaño del archivo}" : lingua(5, L) = "{Tamanho do arquivo}"
        lingua(6, L) = "{Размер файла}"

        Dim Error_Number As Integer = 0
        Try
            Dim LISTA_CARTELLE As ArrayList

            ' Subfolders are listed before this folder's files are read, but the recursion into
            ' them happens only after the file loop has finished.
            LISTA_CARTELLE = TrovaCartelle(strPath, Verboso, Silent)


            ' The list is split on commas only, so a space after a comma becomes part of the next
            ' extension. With '*.*' the array goes unused, because the wildcard branch below takes
            ' every file.
            Dim Ext() As String = JOB_Estensioni_Personalizzate.Split(",")
            Dim fileNames = Directory.GetFiles(strPath)
            Dim fileInfo As FileInfo = Nothing
            Dim ContFiles As Long = STATUS_File_Origine.Length
            Dim Fullname_File As String = ""
            If Verboso Then SEZ_LOG.SUBROUTINE(Nome_Routine & "->>" & lingua(OPZ_Linguaggio, 1))

            For Each fileName In fileNames
                ' The stop flag is checked once per file. On a stop, the dashboard is reset
                ' through JOB_STARTED_PANEL_ACTIVED and 99999 is returned to the caller.
                If STATUS_JOB_is_STOPPED Then
                    SEZ_LOG.WRITE("Stop the subroutine > " & Nome_Routine)
                    JOB_STARTED_PANEL_ACTIVED(True, True, False, False, True)
                    Return 99999
                End If
                ' Counts every file seen, including those that the filters below reject.
                STATUS_TOTAL_FILES += 1
                Dim Size_FileF As Long = My.Computer.FileSystem.GetFileInfo(fileName).Length
                ' The thresholds are re-read from the job for each file, and Val turns a
                ' non-numeric setting into 0.
                Dim Dimensioni_SUP As Long = Val(JOB_Dimensioni_SUP)
                Dim Dimensioni_INF As Long = Val(JOB_Dimensioni_INF)
                ' Size modes: 'SUP' keeps files at or above the SUP threshold, 'INF' keeps files
                ' at or below the INF threshold, and 'TRA' keeps files between INF and SUP
                ' inclusive; any other mode applies no size filter. Unit '1' multiplies the value
                ' by 1024, '2' by 1024^2 and '3' by 1024^3; any other unit leaves it in bytes.
                ' Example: mode 'SUP', value '5' and unit '2' give 5,242,880 bytes, so a
                ' 4,194,304-byte file is skipped.
                Select Case JOB_Modalita_Dimensioni
                    Case "SUP"
                        Select Case JOB_Dimensioni_SUP_Unita_di_Misura
                            Case "1" ' rappresenta kb
                                Dimensioni_SUP *= 1024.0
                            Case "2" ' rappresenta mb
                                Dimensioni_SUP *= 1024 ^ 2
                            Case "3" ' rappresenta gb/tb
                                Dimensioni_SUP *= 1024 ^ 3
                        End Select
                        If Size_FileF >= Dimensioni_SUP Then
                        Else
                            Continue For
                        End If
                    Case "INF"
                        Select Case JOB_Dimensioni_INF_Unita_di_Misura
                            Case "1" ' rappresenta kb
                                Dimensioni_INF *= 1024.0
                            Case "2" ' rappresenta mb
                                Dimensioni_INF *= 1024 ^ 2
                            Case "3" ' rappresenta gb/tb
                                Dimensioni_INF *= 1024 ^ 3
                        End Select
                        If Size_FileF <= Dimensioni_INF Then
                        Else
                            Continue For
                        End If

                    Case "TRA"
                        Select Case JOB_Dimensioni_INF_Unita_di_Misura
                            Case "1" ' rappresenta kb
                                Dimensioni_INF *= 1024.0
                            Case "2" ' rappresenta mb
                                Dimensioni_INF *= 1024 ^ 2
                            Case "3" ' rappresenta gb/tb
                                Dimensioni_INF *= 1024 ^ 3
                        End Select
                        Select Case JOB_Dimensioni_SUP_Unita_di_Misura
                            Case "1" ' rappresenta kb
                                Dimensioni_SUP *= 1024.0
                            Case "2" ' rappresenta mb
                                Dimensioni_SUP *= 1024 ^ 2
                            Case "3" ' rappresenta gb/tb
                                Dimensioni_SUP *= 1024 ^ 3
                        End Select
                        ' Both bounds are inclusive: with INF 1 and SUP 10, both in unit '1',
                        ' files from 1,024 to 10,240 bytes are kept.
                        If Size_FileF >= Dimensioni_INF And Size_FileF <= Dimensioni_SUP Then Else Continue For
                End Select

                fileInfo = New FileInfo(fileName)
                ContFiles = STATUS_File_Origine.Length
                Fullname_File = fileInfo.FullName

                ' The array doubles when it is full: at 5,000 entries it is resized to 10,000,
                ' upper bound 9,999. The check runs once per file, before any entry for that file
                ' is added.
                If STATUS_N_File_Origine = ContFiles Then ReDim Preserve STATUS_File_Origine(ContFiles * 2 - 1)
                If JOB_Estensioni_Personalizzate <> "*.*" Then
                    For Each ex As String In Ext
                        ex = "." & ex
                        ' This is a suffix test: 'mp3' becomes '.mp3', which matches
                        ' 'C:\a\song.mp3'. The loop does not stop at the first match, so a list
                        ' that names the same extension twice adds the file twice.
                        If Right(Fullname_File, ex.Length) = ex Then
                            STATUS_File_Origine(STATUS_N_File_Origine) = Fullname_File
                            STATUS_N_File_Origine += 1
                            MONITOR_Num_File = STATUS_N_File_Origine
                            STATUS_D_File_Origine += fileInfo.Length
                            MONITOR_Dim_File = BYTE_Converter(STATUS_D_File_Origine, 2)
                            Application.DoEvents()
                        End If
                    Next
                Else
                    STATUS_File_Origine(STATUS_N_File_Origine) = Fullname_File
                    STATUS_N_File_Origine += 1
                    MONITOR_Num_File = STATUS_N_File_Origine
                    STATUS_D_File_Origine += fileInfo.Length
                    MONITOR_Dim_File = BYTE_Converter(STATUS_D_File_Origine, 2)
                End If

            Next

            ' Descends into each subfolder from TrovaCartelle once this folder's files are done,
            ' handing on the same Verboso and Silent settings.
            For Each Folder_Corr As String In LISTA_CARTELLE
                Application.DoEvents()
                SCANNING(Folder_Corr, Verboso, Silent)
            Next
        Catch ex As Exception
            ' The error number is added to STATUS_ERROR_SUM and becomes the return value. When
            ' Verboso is set, error numbers 53 and 5 first get an information box and a log line,
            ' and every error then shows the error box.
            STATUS_ERROR_SUM += Err().Number
            If Err().Number = 53 Or Err().Number = 5 Then
                If Verboso Then
                    MSGBOX_SHOW_INFO(Nome_Routine & vbCrLf & vbCrLf & ex.Message, 0)
                    SEZ_LOG.WRITE(lingua(OPZ_Linguaggio, 0) & Nome_Routine & " " & ex.Message)
                    If Silent = False Then SEZ_LOG.WRITE(lingua(OPZ_Linguaggio, 0) & Nome_Routine & " " & ex.Message)
                End If
            End If
            If Verboso Then MSGBOX_SHOW_ERROR(ex, Nome_Routine, Err().Number, True)
            Error_Number = Err().Number
        End Try

        Return Error_Number
    End Function
    ''' <summary>
    ''' Runs a complete scan of the folders in JOB_Cartelle_di_Origine. It resets the shared
    ''' counters, allocates STATUS_File_Origine with 5,000 slots and calls SCANNING for each folder,
    ''' with the partial progress bar showing folder cc of the total. It then trims the array to the
    ''' files found. Returns 0 on success, or 99999 as soon as one folder's scan returns anything
    ''' else.
    ''' </summary>
    Public Shared Function FULL_SCAN(Verboso As Boolean, Silent As Boolean) As Integer
        If Silent = True Then Verboso = False
        STATUS_TOTAL_FILES = 0

        Dim Current_Routine As New Diagnostics.StackTrace
        Dim Nome_Routine As String = "{" & Replace(Current_Routine.GetFrame(0).GetMethod().ReflectedType.ToString, ".", "->") & "->" & Current_Routine.GetFrame(0).GetMethod.Name & "}"
        SEZ_LOG.SUBROUTINE(Nome_Routine)

        Dim lingua(6, 25) As String
        Dim L As Integer = 0
        L = 0
        lingua(0, L) = "Amount of files detected"
        lingua(1, L) = "Quantità di file rilevati"
        lingua(2, L) = "Quantité de fichiers détectés"
        lingua(3, L) = "Anzahl der gefundenen Dateien"
        lingua(4, L) = "Cantidad de archivos detectados"
        lingua(5, L) = "Quantidade de arquivos detectados"
        lingua(6, L) = "Количество обнаруженных файлов"

        L = 1
        lingua(0, L) = "Total file size detected"
        lingua(1, L) = "Dimensione totale file rilevati"
        lingua(2, L) = "Taille totale du fichier détectée"
        lingua(3, L) = "Gesamtdateigröße erkannt"
        lingua(4, L) = "Tamaño total del archivo detectado"
        lingua(5, L) = "Tamanho total do arquivo detectado"
        lingua(6, L) = "Обнаружен общий размер файла"

        L = 2
        lingua(0, L) = "Folder: "
        lingua(1, L) = "Cartella: "
        lingua(2, L) = "Dossier: "
        lingua(3, L) = "Ordner: "
        lingua(4, L) = "Carpeta: "
        lingua(5, L) = "Pasta: "
        lingua(6, L) = "Папка: "

        L = 3
        lingua(0, L) = "Information: "
        lingua(1, L) = "Informazione: "
        lingua(2, L) = "Information: "
        lingua(3, L) = "Informationen: "
        lingua(4, L) = "Información: "
        lingua(5, L) = "Informações: "
        lingua(6, L) = "Информация: "

        L = 4
        lingua(0, L) = "  The scanning of the files and the application of the filters depends on the power"
        lingua(1, L) = "  La scansione dei file e l'applicazione dei filtri dipende"
        lingua(2, L) = "  L’analyse des fichiers et l’application des filtres dépendent"
        lingua(3, L) = "  Das Scannen der Dateien und die Anwendung der Filter hängt"
        lingua(4, L) = "  El escaneo de los archivos y la aplicación de los filtros depende"
        lingua(5, L) = "  A verificação dos arquivos e a aplicação dos filtros depende"
        lingua(6, L) = "  Сканирование файлов и применение фильтров зависит от мощности"

        L = 5
        lingua(0, L) = "  of your computer and therefore it could take a few minutes. Be patient..."
        lingua(1, L) = "  dalla potenza del tuo computer e pertanto potrebbe richiedere alcuni minuti. Pazientare..."
        lingua(2, L) = "  de la puissance de votre ordinateur et pourraient donc prendre quelques minutes. Soyez patient ..."
        lingua(3, L) = "  hängt von der Leistung Ihres Computers ab und kann daher einige Minuten dauern. Seien Sie geduldig ..."
        lingua(4, L) = "  de la potencia de su computadora y, por lo tanto, puede demorar unos minutos. Sea paciente ..."
        lingua(5, L) = "  da potência do seu computador e, portanto, pode levar alguns minutos. Seja paciente ..."
        lingua(6, L) = "  вашего компьютера, поэтому это может занять несколько минут. Будьте терпеливы ..."
        With Main
            SEZ_LOG.WRITE(lingua(OPZ_Linguaggio, 3))

            SEZ_LOG.WRITE(lingua(OPZ_Linguaggio, 4))
            SEZ_LOG.WRITE(lingua(OPZ_Linguaggio, 5))

            ' These counters are reset here because SCANNING only ever adds to them.
            STATUS_N_File_Origine = 0
            STATUS_D_File_Origine = 0
            MONITOR_Num_File = STATUS_N_File_Origine
            STATUS_SPEED_Elaborazione = 0

            ' Initial capacity of 5,000 entries; SCANNING doubles the array whenever it fills up.
            ReDim STATUS_File_Origine(4999)
            ReDim STATUS_File_Temp(4999)

            Dim cc As Integer = 0
            Dim result_partial As Integer = 0

            Progresso_Parziale(0, 1)

            For Each Folder As String In JOB_Cartelle_di_Origine
                If Verboso Then SEZ_LOG.WRITE(lingua(OPZ_Linguaggio, 2) & ": " & Folder)
                cc = cc + 1
                Progresso_Parziale(cc, JOB_Cartelle_di_Origine.Length)

                result_partial = SCANNING(Folder, Verboso, Silent)
                ' Any non-zero result, whether a stop or a caught error, ends the scan at once.
                ' The array is then not trimmed and keeps its empty trailing slots.
                If result_partial <> 0 Then Return 99999
            Next

            Progresso_Parziale(1, 1)
            ' Trims the array to the number of files found; for example, 12 files leave upper
            ' bound 11. With none found, ReDim Preserve to -1 leaves an empty array, which
            ' SHOW_FILE_LIST reports as no files.
            ReDim Preserve STATUS_File_Origine(STATUS_N_File_Origine - 1)

            If Verboso Then
                SEZ_LOG.LINE("━"c, 60, 0)
                SEZ_LOG.WRITE(lingua(OPZ_Linguaggio, 0) & ": " & STATUS_N_File_Origine.ToString)
                SEZ_LOG.WRITE(lingua(OPZ_Linguaggio, 1) & ": " & BYTE_Converter(STATUS_D_File_Origine, 2) & " - " & STATUS_D_File_Origine.ToString & " B")

                SEZ_LOG.LINE("━"c, 60, 0)
            End If
            ' At this point result_partial holds the last folder's result, which can only be 0
            ' because any other value returned earlier. With no source folders it keeps its
            ' initial value of 0.
            Return result_partial
        End With
    End Function
    ''' <summary>
    ''' Opens or runs the given path through its shell file association. An exception shows the
    ''' error box, and the method then returns normally.
    ''' </summary>
    Public Shared Sub FILE_EXECUTE(File_Da_Eseguire As String)
        Dim Current_Routine As New Diagnostics.StackTrace
        Dim Nome_Routine As String = "{" & Replace(Current_Routine.GetFrame(0).GetMethod().ReflectedType.ToString, ".", "->") & "->" & Current_Routine.GetFrame(0).GetMethod.Name & "}"
        SEZ_LOG.SUBROUTINE(Nome_Routine & " -> " & File_Da_Eseguire)

        Try
            Diagnostics.Process.Start(File_Da_Eseguire)
        Catch ex As Exception
            MSGBOX_SHOW_ERROR(ex, Nome_Routine, Err().Number, True)
        End Try
    End Sub
    ''' <summary>
    ''' Copies File_Origine to File_Destinazione in buffer-sized chunks while updating the buffer
    ''' gauge and progress bars. Returns the bytes copied, the existing destination's length when it
    ''' is kept, or -1 on failure.
    ''' </summary>
    Public Shared Function FILE_COPY(File_Origine As String, File_Destinazione As String, Optional Sovrascrivi_Destinazione As Boolean = False, Optional Lingua As Byte = 1, Optional Modalita_Errore As Boolean = False) As Long
        Dim Current_Routine As New Diagnostics.StackTrace
        Dim Nome_Routine As String = "{" & Replace(Current_Routine.GetFrame(0).GetMethod().ReflectedType.ToString, ".", "->") & "->" & Current_Routine.GetFrame(0).GetMethod.Name & "}"

        Dim test_stop As Boolean = True
        Dim contatore As Long = 0
        Try
            '++++++++++++++++++++++++++++ BUFFER
            '   SET BUFFER, PARAMETER
            Dim Magic_number As Double = Math.Pow(10, 10)
            Dim Magic_number_log As Double = Math.Log10(Magic_number)
            Dim Magic_number_factor_log_ten As Double = 1.75
            ' The read size grows with the file: for a file of n bytes it is log10(n) ×
            ' 2^(log10(n)^1.55) bytes, capped at 1.75 × 10 × 2^(10^1.21), about 1,334,000 bytes.
            Dim Upper_bound_buffer_value_theorical As Double = Magic_number_factor_log_ten * (Magic_number_log * Math.Pow(2, Math.Pow(Magic_number_log, 1.21)))
            Dim Upper_bound_buffer_value_safe As Double = Upper_bound_buffer_value_theorical * 1
            Dim Dimensione_File_Origine As Long = FileLen(File_Origine)
            Dim Magic_number_2 As Double = Math.Log10(Dimensione_File_Origine)
            ' Files of five bytes or fewer keep a read size of one byte. Log10 is not applied to
            ' them, which also keeps Log10(0) of an empty file out of the calculation.
            Dim Magic_number_Custom_bound_buffer_value As ULong = 1
            ' Examples: a 1,000-byte file gets about 135 bytes and a 1,000,000-byte file about
            ' 413,000. A 10,000,000-byte file would get about 9.75 million and is capped on the
            ' next line. Converting the Double to ULong rounds to the nearest whole byte.
            If Dimensione_File_Origine > 5 Then Magic_number_Custom_bound_buffer_value = Magic_number_2 * Math.Pow(2, Math.Pow(Magic_number_2, 1.55))
            If Magic_number_Custom_bound_buffer_value > Upper_bound_buffer_value_safe Then Magic_number_Custom_bound_buffer_value = Upper_bound_buffer_value_theorical

            '   SET PROGRESSBAR_MAGICBUFFER
            Dim PBMAGICBUFFER As Double = (((Magic_number_Custom_bound_buffer_value) + (0.5 * (Upper_bound_buffer_value_theorical - (Upper_bound_buffer_value_theorical * (1 / (Math.Pow(Magic_number_Custom_bound_buffer_value, 1 / 4))))))) * 100) / Upper_bound_buffer_value_theorical
            ' The gauge is 100 × (b + 0.5 × (U − U / b^0.25)) / U for read size b and cap U. A
            ' read size of 1 gives almost 0, while the capped size exceeds 100 and is clamped to
            ' 100 here.
            If PBMAGICBUFFER > 100 Then PBMAGICBUFFER = 100
            Main.ProgressBar_MagicBuffer.Value = PBMAGICBUFFER

            '   SET MONITOR_MAGICBUFFER
            Main.Label_MAGICBUFFER_val.Text = BYTE_Converter(Magic_number_Custom_bound_buffer_value, 1)

            '   SET BUFFER
            Dim BufferZero(Magic_number_Custom_bound_buffer_value) As Byte
            Dim Byte_Copiati As Long = 0
            Dim Lunghezza_File As Long = 0

            ' An existing destination is replaced only when Sovrascrivi_Destinazione is True;
            ' otherwise the source is never opened.
            If Sovrascrivi_Destinazione = True Or IO.File.Exists(File_Destinazione) = False Then
                '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                Using aFile_Origine As FileStream = File.Open(File_Origine, FileMode.Open, FileAccess.Read)

                    If IO.File.Exists(File_Destinazione) Then
                        ' Clearing a read-only attribute first lets File.Create truncate the
                        ' existing file instead of failing with an access error.
                        IO.File.SetAttributes(File_Destinazione, IO.FileAttributes.Normal)
                    End If

                    ' After this pause, File.Create truncates or creates the destination, so a
                    ' copy that fails part-way leaves a shorter destination behind.
                    TIME_SLEEP(150)

                    '   COPY PROCESS
                    Dim aFile_Destinazione As FileStream = File.Create(File_Destinazione)
                    Lunghezza_File = aFile_Origine.Length

                    Dim Readed As Integer
                    PROGRESS_BAR_P_DIM_PARZIALE = Lunghezza_File
                    ' total_loop estimates the number of reads, and K2 below turns it into a
                    ' reporting interval of about one fifth. For example, a 10,000,000-byte file
                    ' read in 1,333,973-byte chunks gives total_loop 8 and K2 2, so progress is
                    ' reported after reads 2, 4, 6 and 8.
                    Dim total_loop As Long = Int(Lunghezza_File / Magic_number_Custom_bound_buffer_value) + 1

                    ' Loops until the read position reaches the length taken when the file was
                    ' opened. A zero-length source skips the loop entirely and returns 0.
                    While aFile_Origine.Position < Lunghezza_File

                        ' Each read asks for at most b bytes, although the buffer, dimensioned
                        ' with an inclusive upper bound, holds b + 1.
                        Readed = aFile_Origine.Read(BufferZero, 0, Magic_number_Custom_bound_buffer_value)
                        aFile_Destinazione.Write(BufferZero, 0, Readed)
                        ' The bytes copied so far come from the source position rather than from a
                        ' running sum of Readed.
                        Byte_Copiati = aFile_Origine.Position

                        STATUS_DIM_TMP_curr = Byte_Copiati
                        ' The running job total is the bytes finished in earlier files,
                        ' STATUS_Byte_Elab_TOTALI, plus this file's progress so far.
                        STATUS_Byte_Elab_CORRENTI = STATUS_Byte_Elab_TOTALI + STATUS_DIM_TMP_curr

                        PROGRESS_BAR_P_DIM_CORRENTE = Byte_Copiati


                        ' On a stop request the method logs once, guarded by test_stop, and
                        ' disables GroupBox_DASH. The copy itself continues to the end of the
                        ' file.
                        If STATUS_JOB_is_STOPPED And test_stop = True Then
                            SEZ_LOG.WRITE("Stop the subroutine > " & Nome_Routine)
                            Main.GroupBox_DASH.Enabled = False
                            test_stop = False
                        End If

                        If Lunghezza_File > 0 Then
                            '   PARTIAL PROGRESS
                            contatore += 1
                            ' The interval is at least 1, so the Mod test never divides by zero,
                            ' even for a single-read file.
                            Dim K2_Buff_calculation As Long = Int(total_loop / 5) + 1
                            If (contatore Mod K2_Buff_calculation) = 0 Then
                                Progresso_Parziale(Byte_Copiati, Lunghezza_File)
                                Progresso_Totale(STATUS_Byte_Elab_CORRENTI, PROGRESS_BAR_T_DIM_TOTALE)
                            End If
                            ' DoEvents after each read keeps Main responsive during long copies.
                            Application.DoEvents()
                        Else
                            Progresso_Parziale(1, 1)
                        End If
                    End While
                    aFile_Destinazione.Close()

                End Using
                '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                Progresso_Parziale(1, 1)
                Main.GroupBox_DASH.Enabled = True
                ' Returns the final source position, which equals the file's length when the copy
                ' completed.
                Return Byte_Copiati
            Else
                Progresso_Parziale(1, 1)
                ' When the destination is kept, its current length is returned, so the caller
                ' still gets a byte count even though nothing was copied.
                Lunghezza_File = FileLen(File_Destinazione)
                Application.DoEvents()
                Main.GroupBox_DASH.Enabled = True

                Return Lunghezza_File
            End If
        Catch ex As Exception
            Progresso_Parziale(1, 1)
            MSGBOX_SHOW_ERROR(ex, Nome_Routine, Err().Number, True)
            Main.GroupBox_DASH.Enabled = True
            Application.DoEvents()
            ' Any failure, including a missing source at FileLen, stops the whole job and returns
            ' -1.
            STATUS_JOB_is_STOPPED = True
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Copies and reports progress as FILE_COPY does, then deletes File_Origine. An exception raised
    ''' before Kill, or an existing destination kept, leaves the source in place.
    ''' </summary>
    Public Shared Function FILE_CUT(File_Origine As String, File_Destinazione As String, Optional Sovrascrivi_Destinazione As Boolean = False, Optional Lingua As Byte = 1, Optional Modalita_Errore As Boolean = False) As Long
        Dim Current_Routine As New Diagnostics.StackTrace
        Dim Nome_Routine As String = "{" & Replace(Current_Routine.GetFrame(0).GetMethod().ReflectedType.ToString, ".", "->") & "->" & Current_Routine.GetFrame(0).GetMethod.Name & "}"

        Dim test_stop As Boolean = True
        Dim contatore As Long = 0
        Try
            '++++++++++++++++++++++++++++ BUFFER
            '   SET BUFFER, PARAMETER
            Dim Magic_number As Double = Math.Pow(10, 10)
            Dim Magic_number_log As Double = Math.Log10(Magic_number)
            Dim Magic_number_factor_log_ten As Double = 1.75
            Dim Upper_bound_buffer_value_theorical As Double = Magic_number_factor_log_ten * (Magic_number_log * Math.Pow(2, Math.Pow(Magic_number_log, 1.21)))
            Dim Upper_bound_buffer_value_safe As Double = Upper_bound_buffer_value_theorical * 1
            Dim Dimensione_File_Origine As Long = FileLen(File_Origine)
            Dim Magic_number_2 As Double = Math.Log10(Dimensione_File_Origine)
            Dim Magic_number_Custom_bound_buffer_value As ULong = 1
            ' Same read-size formula as FILE_COPY, so both methods read in identical chunk sizes
            ' for a given file.
            If Dimensione_File_Origine > 5 Then Magic_number_Custom_bound_buffer_value = Magic_number_2 * Math.Pow(2, Math.Pow(Magic_number_2, 1.55))
            If Magic_number_Custom_bound_buffer_value > Upper_bound_buffer_value_safe Then Magic_number_Custom_bound_buffer_value = Upper_bound_buffer_value_theorical


            '   SET PROGRESSBAR_MAGICBUFFER
            Dim PBMAGICBUFFER As Double = (((Magic_number_Custom_bound_buffer_value) + (0.5 * (Upper_bound_buffer_value_theorical - (Upper_bound_buffer_value_theorical * (1 / (Math.Pow(Magic_number_Custom_bound_buffer_value, 1 / 4))))))) * 100) / Upper_bound_buffer_value_theorical
            If PBMAGICBUFFER > 100 Then PBMAGICBUFFER = 100
            Main.ProgressBar_MagicBuffer.Value = PBMAGICBUFFER

            '   SET MONITOR_MAGICBUFFER
            Main.Label_MAGICBUFFER_val.Text = BYTE_Converter(Magic_number_Custom_bound_buffer_value, 1)

            '   SET BUFFER
            Dim BufferZero(Magic_number_Custom_bound_buffer_value) As Byte
            Dim Byte_Copiati As Long = 0
            Dim Lunghezza_File As Long = 0


            If Sovrascrivi_Destinazione = True Or IO.File.Exists(File_Destinazione) = False Then
                '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                Using aFile_Origine As FileStream = File.Open(File_Origine, FileMode.Open, FileAccess.Read)

                    If IO.File.Exists(File_Destinazione) Then
                        IO.File.SetAttributes(File_Destinazione, IO.FileAttributes.Normal)
                    End If

                    TIME_SLEEP(150)

                    '   COPY PROCESS
                    Dim aFile_Destinazione As FileStream = File.Create(File_Destinazione)
                    Lunghezza_File = aFile_Origine.Length

                    Dim Readed As Integer
                    PROGRESS_BAR_P_DIM_PARZIALE = Lunghezza_File
                    Dim total_loop As Long = Int(Lunghezza_File / Magic_number_Custom_bound_buffer_value) + 1

                    While aFile_Origine.Position < Lunghezza_File

                        Readed = aFile_Origine.Read(BufferZero, 0, Magic_number_Custom_bound_buffer_value)
                        aFile_Destinazione.Write(BufferZero, 0, Readed)
                        Byte_Copiati = aFile_Origine.Position

                        STATUS_DIM_TMP_curr = Byte_Copiati
                        STATUS_Byte_Elab_CORRENTI = STATUS_Byte_Elab_TOTALI + STATUS_DIM_TMP_curr

                        PROGRESS_BAR_P_DIM_CORRENTE = Byte_Copiati


                        If STATUS_JOB_is_STOPPED And test_stop = True Then
                            SEZ_LOG.WRITE("Stop the subroutine > " & Nome_Routine)
                            Main.GroupBox_DASH.Enabled = False
                            test_stop = False
                        End If

                        If Lunghezza_File > 0 Then
                            '   PARTIAL PROGRESS
                            contatore += 1
                            Dim K2_Buff_calculation As Long = Int(total_loop / 5) + 1
                            If (contatore Mod K2_Buff_calculation) = 0 Then
                                Progresso_Parziale(Byte_Copiati, Lunghezza_File)
                                Progresso_Totale(STATUS_Byte_Elab_CORRENTI, PROGRESS_BAR_T_DIM_TOTALE)
                            End If
                            Application.DoEvents()
                        Else
                            Progresso_Parziale(1, 1)
                        End If
                    End While
                    aFile_Destinazione.Close()

                End Using
                '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                Progresso_Parziale(1, 1)
                Main.GroupBox_DASH.Enabled = True
                ' Kill runs only after both streams are closed. An error raised by Kill is caught
                ' below, returns -1 and leaves both the source and the new destination in place.
                Kill(File_Origine)
                Return Byte_Copiati
            Else
                Progresso_Parziale(1, 1)
                Lunghezza_File = FileLen(File_Destinazione)
                Application.DoEvents()
                Main.GroupBox_DASH.Enabled = True
                ' When an existing destination is kept, its length is returned and the source is
                ' not deleted, so nothing is moved.
                Return Lunghezza_File
            End If
        Catch ex As Exception
            Progresso_Parziale(1, 1)
            MSGBOX_SHOW_ERROR(ex, Nome_Routine, Err().Number, True)
            Main.GroupBox_DASH.Enabled = True
            Application.DoEvents()
            STATUS_JOB_is_STOPPED = True
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Sends the file to the recycle bin, feeds its length into the progress totals and returns it.
    ''' A missing file throws in FileLen, returns -1 and stops the job.
    ''' </summary>
    Public Shared Function FILE_RECICLE(File_Origine As String) As Long
        Dim Current_Routine As New Diagnostics.StackTrace
        Dim Nome_Routine As String = "{" & Replace(Current_Routine.GetFrame(0).GetMethod().ReflectedType.ToString, ".", "->") & "->" & Current_Routine.GetFrame(0).GetMethod.Name & "}"

        ' Resets the partial bar before the deletion. FileLen runs first because the length can no
        ' longer be read once the file has gone.
        Progresso_Parziale(0, 1)
        Dim test_stop As Boolean = True
        Dim contatore As Long = 0
        Try
            Dim Size As Long = FileLen(File_Origine)
            ' Cestino is Visual Basic's FileIO.FileSystem on Windows, the stand-in in stubs/ elsewhere.
            Cestino.DeleteFile(File_Origine, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
            PROGRESS_BAR_P_DIM_PARZIALE = Size
            STATUS_DIM_TMP_curr = Size

            STATUS_Byte_Elab_CORRENTI = STATUS_Byte_Elab_TOTALI + STATUS_DIM_TMP_curr
            PROGRESS_BAR_P_DIM_CORRENTE = Size
            If STATUS_JOB_is_STOPPED And test_stop = True Then
                SEZ_LOG.WRITE("Stop the subroutine > " & Nome_Routine)
                Main.GroupBox_DASH.Enabled = False
                test_stop = False
            End If
            ' A zero-length file skips the total-progress update, while the partial bar is filled
            ' at the end either way.
            If Size > 0 Then
                ' PARTIAL PROGRESS
                contatore += 1
                Progresso_Parziale(1, 1)
                Progresso_Totale(STATUS_Byte_Elab_CORRENTI, PROGRESS_BAR_T_DIM_TOTALE)
            End If
            Application.DoEvents()


            Progresso_Parziale(1, 1)
            Main.GroupBox_DASH.Enabled = True

            TIME_SLEEP(150)
            Return Size

        Catch ex As Exception
            Progresso_Parziale(1, 1)
            MSGBOX_SHOW_ERROR(ex, Nome_Routine, Err().Number, True)
            Main.GroupBox_DASH.Enabled = True
            Application.DoEvents()
            STATUS_JOB_is_STOPPED = True
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Deletes the file permanently, feeds its length into the progress totals and returns it. A
    ''' missing file throws in FileLen, returns -1 and stops the job.
    ''' </summary>
    Public Shared Function FILE_KILL(File_Origine As String) As Long
        Dim Current_Routine As New Diagnostics.StackTrace
        Dim Nome_Routine As String = "{" & Replace(Current_Routine.GetFrame(0).GetMethod().ReflectedType.ToString, ".", "->") & "->" & Current_Routine.GetFrame(0).GetMethod.Name & "}"

        Progresso_Parziale(0, 1)
        Dim test_stop As Boolean = True
        Dim contatore As Long = 0
        Try
            ' The length is read before Kill, which removes the file outright rather than sending
            ' it to the recycle bin.
            Dim Size As Long = FileLen(File_Origine)
            Kill(File_Origine)
            PROGRESS_BAR_P_DIM_PARZIALE = Size
            STATUS_DIM_TMP_curr = Size

            STATUS_Byte_Elab_CORRENTI = STATUS_Byte_Elab_TOTALI + STATUS_DIM_TMP_curr
            PROGRESS_BAR_P_DIM_CORRENTE = Size
            If STATUS_JOB_is_STOPPED And test_stop = True Then
                SEZ_LOG.WRITE("Stop the subroutine > " & Nome_Routine)
                Main.GroupBox_DASH.Enabled = False
                test_stop = False
            End If
            If Size > 0 Then
                ' PARTIAL PROGRESS
                contatore += 1
                Progresso_Parziale(1, 1)
                Progresso_Totale(STATUS_Byte_Elab_CORRENTI, PROGRESS_BAR_T_DIM_TOTALE)
            End If
            Application.DoEvents()


            Progresso_Parziale(1, 1)
            Main.GroupBox_DASH.Enabled = True

            TIME_SLEEP(150)
            Return Size

        Catch ex As Exception
            Progresso_Parziale(1, 1)
            MSGBOX_SHOW_ERROR(ex, Nome_Routine, Err().Number, True)
            Main.GroupBox_DASH.Enabled = True
            Application.DoEvents()
            STATUS_JOB_is_STOPPED = True
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Returns 1 when the chosen drive's free space is below the scanned source total,
    ''' STATUS_D_File_Origine, plus 5% of the drive's capacity; otherwise returns 0.
    ''' </summary>
    Public Shared Function CHK_DISK_SPACE(Optional Verboso As Boolean = True) As Integer
        Dim Current_Routine As New Diagnostics.StackTrace
        Dim Nome_Routine As String = "{" & Replace(Current_Routine.GetFrame(0).GetMethod().ReflectedType.ToString, ".", "->") & "->" & Current_Routine.GetFrame(0).GetMethod.Name & "}"
        If Verboso Then SEZ_LOG.SUBROUTINE(Nome_Routine)

        Dim lingua(6, 25) As String
        Dim L As Integer = 0
        lingua(0, L) = "There is not enough free space on the drive"
        lingua(1, L) = "Non c'è abbastanza spazio libero sull'unità"
        lingua(2, L) = "Il n'y a pas assez d'espace libre sur le disque"
        lingua(3, L) = "Es ist nicht genügend freier Speicherplatz auf der Festplatte"
        lingua(4, L) = "No hay suficiente espacio libre en la unidad"
        lingua(5, L) = "Não há espaço livre suficiente na unidade"
        lingua(6, L) = "Существует не хватает свободного места на диске"

        L = 1
        lingua(0, L) = "Free space on the unit"
        lingua(1, L) = "Spazio libero sull'unità"
        lingua(2, L) = "Espace libre sur l'appareil"
        lingua(3, L) = "Freier festplattenspeicher"
        lingua(4, L) = "Espacio libre en la unidad"
        lingua(5, L) = "Espaço livre em disco"
        lingua(6, L) = "Свободное место на аппарате"

        L = 2
        lingua(0, L) = "Total file size detected"
        lingua(1, L) = "Dimensione totale file rilevati"
        lingua(2, L) = "Taille totale du fichier détectée"
        lingua(3, L) = "Gesamtdateigröße erkannt"
        lingua(4, L) = "Tamaño total del archivo detectado"
        lingua(5, L) = "Tamanho total do arquivo detectado"
        lingua(6, L) = "Обнаружен общий размер файла"


        ' The drive checked is an existing destination's, e.g. "E:" for "E:\Out". With no such
        ' drive letter (none chosen yet, a network share, Mono) it is the system directory's, e.g.
        ' "C:", or where the platform reports none (Mono), the root of the program's folder.
        Dim Drive As String = Left(System.Environment.SystemDirectory, 2)
        If Mid(JOB_Cartella_di_Destinazione, 2, 1) = ":" AndAlso Directory.Exists(JOB_Cartella_di_Destinazione) Then Drive = Left(JOB_Cartella_di_Destinazione, 2)
        ' GetPathRoot returns a root with a trailing separator, such as 'C:\', unlike the
        ' two-character form set above; GetDriveInfo accepts both forms.
        If Drive = "" Then Drive = IO.Path.GetPathRoot(My.Application.Info.DirectoryPath)
        ' GetDriveInfo is called twice, once for free space and once for total size. An invalid
        ' drive string throws here, and this method has no handler for it.
        Dim Unita_Destinazione_free As Long = My.Computer.FileSystem.GetDriveInfo(Drive).TotalFreeSpace
        Dim Unita_Destinazione_total As Long = My.Computer.FileSystem.GetDriveInfo(Drive).TotalSize

        If Verboso Then SEZ_LOG.WRITE(lingua(OPZ_Linguaggio, 1) & ": " & Drive & "\ -> " & BYTE_Converter(Unita_Destinazione_free, 2))
        If Verboso Then SEZ_LOG.WRITE(lingua(OPZ_Linguaggio, 2) & "-> " & BYTE_Converter(STATUS_D_File_Origine, 2))
        ' Example: on a 500 GB drive the margin is 25 GB, so 30 GB free with 10 GB of sources
        ' gives 30 < 35 and the method returns 1.
        If Unita_Destinazione_free < STATUS_D_File_Origine + Unita_Destinazione_total * 0.05 Then
            If Verboso Then SEZ_LOG.WRITE(lingua(OPZ_Linguaggio, 0) & ": " & BYTE_Converter(Unita_Destinazione_free, 2) & " < " & BYTE_Converter(STATUS_D_File_Origine, 2))
            Return 1
        Else
            Return 0
        End If
    End Function
End Class
