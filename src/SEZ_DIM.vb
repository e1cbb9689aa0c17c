''' <summary>
''' Moves the size filter between the shared JOB_Modalita_Dimensioni and JOB_Dimensioni_* variables
''' and the controls of Main, and checks it. SEZ_JOB.LOAD reads a job file into those variables and
''' then calls LOAD, which sets the radio buttons, the two numeric boxes and the two unit combo
''' boxes. CHK_ERROR reads the same variables and returns an error code. OPZ_Linguaggio picks the
''' column of its message table. With Verboso, the result goes to the log, and an error also opens a
''' message box.
''' </summary>
Public Class SEZ_DIM

    ''' <summary>
    ''' Applies JOB_Modalita_Dimensioni, the two limits and their unit codes to the form. A unit code
    ''' is the index of ComboBox_INF/SUP: 0 Byte, 1 KB, 2 MB, 3 GB, the codes SCANNING reads.
    ''' </summary>
    Public Shared Sub LOAD()
        Select Case JOB_Modalita_Dimensioni
            Case "SUP"
                Main.RadioButton_SUP.Checked = True
            Case "INF"
                Main.RadioButton_INF.Checked = True
            Case "TRA"
                Main.RadioButton_TRA.Checked = True
            ' An unknown mode falls back to any size, as SCANNING applies no filter for it.
            Case Else
                Main.RadioButton_ALL_dim.Checked = True
        End Select
        ' Val reads empty or non-numeric text as 0. A value outside the control's Minimum and
        ' Maximum raises an exception, which the Try in SEZ_JOB.LOAD catches and reports.
        Main.NumericUpDown_INF.Value = Val(JOB_Dimensioni_INF)
        Main.NumericUpDown_SUP.Value = Val(JOB_Dimensioni_SUP)
        ' The stored unit code becomes the list position directly: "2" selects the third item. An
        ' index past the last item raises an exception, like the values above.
        Main.ComboBox_INF.SelectedIndex = Val(JOB_Dimensioni_INF_Unita_di_Misura)
        Main.ComboBox_SUP.SelectedIndex = Val(JOB_Dimensioni_SUP_Unita_di_Misura)
    End Sub

    ''' <summary>
    ''' Returns 0 when the size filter can let files through, 1 when a unit the mode uses is not one
    ''' of the codes "0" to "3", and 2 when in "TRA" mode INF is greater than SUP, which lets no file
    ''' through.
    ''' </summary>
    Public Shared Function CHK_ERROR(Verboso As Boolean) As Integer
        Dim Current_Routine As New Diagnostics.StackTrace
        ' The dots of the full type name become "->", and the method name is appended. A type
        ' A.SEZ_DIM gives "{A->SEZ_DIM->CHK_ERROR}".
        Dim Nome_Routine As String = "{" & Replace(Current_Routine.GetFrame(0).GetMethod().ReflectedType.ToString, ".", "->") & "->" & Current_Routine.GetFrame(0).GetMethod.Name & "}"
        If Verboso Then SEZ_LOG.SUBROUTINE(Nome_Routine)

        ' The first index is the language, 0 English through 6 Russian, chosen by OPZ_Linguaggio.
        ' The second index is the message. Only rows 0 to 5, 98 and 99 are filled.
        Dim lingua(6, 99) As String
        Dim L As Integer = 0
        lingua(0, L) = "Error checking..."
        lingua(1, L) = "Controllo degli errori..."
        lingua(2, L) = "La vérification des erreurs..."
        lingua(3, L) = "Fehlerüberprüfung..."
        lingua(4, L) = "Comprobación de errores..."
        lingua(5, L) = "Verificação de erros..."
        lingua(6, L) = "Проверка ошибок..."

        L = 1
        lingua(0, L) = "Error Message: "
        lingua(1, L) = "Messaggio di errore: "
        lingua(2, L) = "Message d'erreur: "
        lingua(3, L) = "Fehlermeldung: "
        lingua(4, L) = "Mensaje de error: "
        lingua(5, L) = "Mensagem de erro: "
        lingua(6, L) = "Сообщение об ошибке: "

        L = 2
        lingua(0, L) = "Error code: "
        lingua(1, L) = "Codice errore: "
        lingua(2, L) = "Code d'erreur: "
        lingua(3, L) = "Fehlercode: "
        lingua(4, L) = "Código de error: "
        lingua(5, L) = "Código de erro: "
        lingua(6, L) = "Код ошибки: "

        L = 3
        lingua(0, L) = "Unknown unit of measurement."
        lingua(1, L) = "Unità di misura sconosciuta."
        lingua(2, L) = "Unité de mesure inconnue."
        lingua(3, L) = "Unbekannte Maßeinheit."
        lingua(4, L) = "Unidad de medida desconocida."
        lingua(5, L) = "Unidade de medida desconhecida."
        lingua(6, L) = "Неизвестная единица измерения."

        L = 4
        lingua(0, L) = "INF is greater than SUP: no file can pass the filter."
        lingua(1, L) = "INF è maggiore di SUP: nessun file può superare il filtro."
        lingua(2, L) = "INF est supérieur à SUP: aucun fichier ne peut passer le filtre."
        lingua(3, L) = "INF ist größer als SUP: keine Datei kann den Filter passieren."
        lingua(4, L) = "INF es mayor que SUP: ningún archivo puede pasar el filtro."
        lingua(5, L) = "INF é maior que SUP: nenhum arquivo pode passar pelo filtro."
        lingua(6, L) = "INF больше чем SUP: ни один файл не пройдёт фильтр."

        L = 5
        lingua(0, L) = "Size filter"
        lingua(1, L) = "Filtro dimensione"
        lingua(2, L) = "Filtre de taille"
        lingua(3, L) = "Größenfilter"
        lingua(4, L) = "Filtro de tamaño"
        lingua(5, L) = "Filtro de tamanho"
        lingua(6, L) = "Фильтр размера"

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
            SEZ_LOG.WRITE(lingua(OPZ_Linguaggio, 0))
            SEZ_LOG.LINE("━"c, 60, 0)
        End If

        ' Stays 0 in "ALL" mode, because neither unit is then tested. It also stays 0 when the
        ' units the mode uses are valid and "TRA" has INF not above SUP.
        Dim ERROR_CODE As Integer = 0
        Dim Unita() As String = {"0", "1", "2", "3"}
        ' Only the units the mode uses are tested: "SUP" reads the SUP unit, "INF" the INF unit,
        ' "TRA" both. 1024 ^ code gives the same factor SCANNING applies (code 0 is bytes).
        Dim Usa_INF As Boolean = (JOB_Modalita_Dimensioni = "INF" Or JOB_Modalita_Dimensioni = "TRA")
        Dim Usa_SUP As Boolean = (JOB_Modalita_Dimensioni = "SUP" Or JOB_Modalita_Dimensioni = "TRA")
        ' Contains compares exact strings. "2" passes, but "02" or "" give code 1, even though Val
        ' would read "02" as 2.
        If (Usa_INF And Not Unita.Contains(JOB_Dimensioni_INF_Unita_di_Misura)) Or (Usa_SUP And Not Unita.Contains(JOB_Dimensioni_SUP_Unita_di_Misura)) Then
            ERROR_CODE = 1
        ElseIf JOB_Modalita_Dimensioni = "TRA" And Val(JOB_Dimensioni_INF) * 1024 ^ Val(JOB_Dimensioni_INF_Unita_di_Misura) > Val(JOB_Dimensioni_SUP) * 1024 ^ Val(JOB_Dimensioni_SUP_Unita_di_Misura) Then
            ' Worked examples: INF 5 with unit 3 is 5 × 1024³ = 5,368,709,120 bytes, and SUP 100
            ' with unit 2 is 104,857,600, so the result is code 2. INF 2 MB against SUP 1 GB
            ' passes. Equal limits also pass, because only a strictly greater INF fails.
            ERROR_CODE = 2
        End If

        If ERROR_CODE <> 0 Then
            ' Row 3 explains code 1 and row 4 code 2.
            Dim MSG_ERROR As String = lingua(OPZ_Linguaggio, 1) & lingua(OPZ_Linguaggio, 2 + ERROR_CODE)
            If Verboso Then
                ' The log shows the mode and both limits, each followed by its unit code in
                ' brackets.
                SEZ_LOG.WRITE(lingua(OPZ_Linguaggio, 5) & ": " & JOB_Modalita_Dimensioni & " INF " & JOB_Dimensioni_INF & " (" & JOB_Dimensioni_INF_Unita_di_Misura & ") SUP " & JOB_Dimensioni_SUP & " (" & JOB_Dimensioni_SUP_Unita_di_Misura & ")")
                SEZ_LOG.WRITE(MSG_ERROR)
                SEZ_LOG.WRITE(lingua(OPZ_Linguaggio, 2) & ERROR_CODE.ToString)
                SEZ_LOG.WRITE("✘ " & lingua(OPZ_Linguaggio, 98))
                SEZ_LOG.LINE("━"c, 60, 0)
                ' The box appears only with Verboso. A silent caller gets nothing but the returned
                ' code.
                MSGBOX_SHOW_ERROR(MSG_ERROR.ToUpper, Nome_Routine, ERROR_CODE, False)
            End If
        Else
            If Verboso Then
                SEZ_LOG.WRITE(lingua(OPZ_Linguaggio, 5) & ": " & JOB_Modalita_Dimensioni)
                SEZ_LOG.WRITE("✔ " & lingua(OPZ_Linguaggio, 99))
                SEZ_LOG.LINE("━"c, 60, 0)
            End If
        End If
        ' CHK_ERROR changes none of the JOB_* variables; what a non-zero code does is left to the
        ' caller.
        Return ERROR_CODE
    End Function

End Class
