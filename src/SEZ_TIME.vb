Public Class SEZ_TIME
    ' *****************************************************************************
    ' * Carica impostazioni
    ' *****************************************************************************
    Shared Sub LOAD()
        STATUS_TIME_CONTO_ALLA_ROVESCIA = CALC_SECS_to_NEXT()

        ' ------------------------------------------------------------------------
        ' Impostazioni dell'Helper
        ' ------------------------------------------------------------------------
        With Main
            ' Thirty-one years is about 978 million seconds. That stays under Integer.MaxValue
            ' (2,147,483,647), which is the limit of the seconds argument to New TimeSpan(0, 0,
            ' s).
            .DateTimePicker_DATA.MaxDate = Now.AddYears(31)
        End With

        SHOW_CALCULATION()
    End Sub

    ' *****************************************************************************
    ' * gestione del CRONOMETRO
    ' *****************************************************************************
    Shared Sub CRONOMETRO_START()
        ' Start resets the count to zero, while CRONOMETRO_CONTINUE resumes from the current
        ' count.
        STATUS_TIME_CRONOSECONDI = 0
        Main.Timer_Cronometro.Start()
    End Sub

    Shared Sub CRONOMETRO_CONTINUE()
        Main.Timer_Cronometro.Start()
    End Sub

    Shared Sub CRONOMETRO_STOP()
        Main.Timer_Cronometro.Stop()
    End Sub

    ' *****************************************************************************
    ' * gestione del CONTO ALLA ROVESCIA
    ' *****************************************************************************
    Shared Sub COUNTDOWN_START()
        CRONOMETRO_STOP()
        ' The target is recomputed so a fresh start reflects the current pickers.
        ' COUNTDOWN_CONTINUE keeps the remaining seconds instead.
        STATUS_TIME_CONTO_ALLA_ROVESCIA = CALC_SECS_to_NEXT()
        Main.Timer_ContoAllaRovescia.Start()
    End Sub

    Shared Sub COUNTDOWN_CONTINUE()
        Main.Timer_ContoAllaRovescia.Start()
    End Sub

    Shared Sub COUNTDOWN_STOP()
        Main.Timer_ContoAllaRovescia.Stop()
    End Sub

    Public Shared Function SHOW_COUNTDOWN() As String
        If STATUS_TIME_CONTO_ALLA_ROVESCIA >= 0 Then
            ' TimeSpan.ToString shows days once the value passes 24 hours. For example, 90061
            ' seconds shows as "1.01:01:01".
            Return New TimeSpan(0, 0, STATUS_TIME_CONTO_ALLA_ROVESCIA).ToString()
        Else
            ' A negative value means the countdown has run out, so the timer stops here and the
            ' display freezes at zero.
            COUNTDOWN_STOP()
            Return "00:00:00"
        End If
    End Function

    Shared Sub GESTIONE_TEMPO_START()
        SPEED_CALCULATION_STOP()
        CRONOMETRO_STOP()
        ' The countdown resumes from its current value without recomputing the target.
        Main.Timer_ContoAllaRovescia.Start()
    End Sub

    Shared Sub GESTIONE_TEMPO_STOP()
        Main.Timer_ContoAllaRovescia.Stop()
        ' Stopping the countdown restarts the stopwatch from zero.
        CRONOMETRO_START()
    End Sub

    Shared Sub SPEED_CALCULATION_START()
        ' The label icon changes in step with the speed timer, so both must stay paired in start
        ' and stop.
        Main.Label_Timer_Speed.ImageIndex = 1
        Main.Timer_SpeedCalc.Start()
    End Sub

    Shared Sub SPEED_CALCULATION_STOP()
        Main.Label_Timer_Speed.ImageIndex = 8
        Main.Timer_SpeedCalc.Stop()
    End Sub

    ''' <summary>
    ''' Returns the seconds left until the next start, or -1 once the target has passed. Callers
    ''' test "&gt;= 0" to tell a live countdown from an expired one. If neither mode is checked, the
    ''' result is 0.
    ''' </summary>
    Shared Function CALC_SECS_to_NEXT() As Long
        ' -----------------------------------------------------------------------------
        ' Verifica la data
        ' -----------------------------------------------------------------------------
        ' Prendo l'orario dalla data
        Dim T1 As DateTime = DateTime.Parse(Main.DateTimePicker_ORARIO.Text)
        ' Prendo la data come data senza orario
        Dim MyDate As DateTime = DateTime.Parse(Main.DateTimePicker_DATA.Text)

        ' Fissa orario al momento attuale
        Dim DTNow As DateTime = Now

        ' A time-only string parsed by DateTime.Parse takes today's date, so DT01 is today at the
        ' chosen time.
        Dim DT01 As DateTime = T1
        ' imposta la data impostata sulla data del calendario con l'orario impostato nel calendario
        Dim DT02 As DateTime = DateTime.Parse(MyDate.ToShortDateString & " " & T1.ToShortTimeString)

        ' Variabile per calcolare la differenza, espressa in secondi, tra la data-ora attuale e la data-ora attesa
        Dim Differenza As Long = 0


        ' MODALITA' DI LAVORO DATA
        If Main.RadioButton_DMODE.Checked Then
            'differenza tra data calendario e adesso effettivo
            If Main.Data_RadioButton.Checked Then
                ' The target is the calendar date plus the chosen time. There is no rollover, so a
                ' past target ends up as -1 below.
                Differenza = DateDiff(DateInterval.Second, DTNow, DateTime.Parse(DT02))
            Else
                ' differenza tra data e ora attuali
                Differenza = DateDiff(DateInterval.Second, DateTime.Parse(DTNow), DateTime.Parse(DT01))
                ' Se la differenza in secondi è minore di zero, significa che l'ora impostata è precedente all'ora attuale: devo analizzare la data successiva
                If Differenza < 0 Then
                    ' Imposto come data di partenza DOMANI ( Data e ora attuali +1 giorno )
                    DT02 = DateTime.Parse(DTNow.AddDays(1)).ToShortDateString & " " & T1.ToShortTimeString
                    ' Calcolo la nuova differenza in secondi
                    Differenza = DateDiff(DateInterval.Second, DateTime.Parse(DTNow), DateTime.Parse(DT02))
                End If
            End If
        End If


        ' MODALITA' DI LAVORO TEMPO
        If Main.RadioButton_TMODE.Checked Then
            ' Valore espresso in secondi
            If Main.MM_RadioButton.Checked Then Differenza = (Main.NumericUpDown_TEMPO.Value * 60)

            ' Hours become seconds. For example, 2 hours is 2 × 60 × 60 = 7200.
            If Main.HH_RadioButton.Checked Then Differenza = (Main.NumericUpDown_TEMPO.Value * 60) * 60

            ' Days become seconds. For example, 1 day is 86400.
            If Main.GG_RadioButton.Checked Then Differenza = ((Main.NumericUpDown_TEMPO.Value * 60) * 60) * 24
        End If

        ' Se l'orario attuale (attesa scaduta) è successivo all'oprario previsto
        If Differenza < 0 Then
            ' imposta la differenza a -1 (errore)
            Differenza = -1
        End If

        Return Differenza
    End Function

    Shared Function SHOW_CALCULATION() As String
        Dim Counttoalarm As Long = CALC_SECS_to_NEXT()

        ' Show the countdown only if the timer is active or return 0
        If Counttoalarm >= 0 Then
            ' The format matches SHOW_COUNTDOWN. This only previews the time to the next start and
            ' touches no timer.
            MONITOR_Next_Start = New TimeSpan(0, 0, Counttoalarm).ToString()
        Else
            MONITOR_Next_Start = "00:00:00"
        End If

        Return MONITOR_Next_Start
    End Function

    ''' <summary>
    ''' Returns 0 when all checks pass, 8 when the chosen date and time is already past, and 4 when
    ''' the calculation throws.
    ''' </summary>
    Shared Function CHK_ERROR(ByVal Verboso As Boolean) As Integer
        ' -----------------------------------------------------------------------------
        ' Verifica errori di esecuzione
        ' -----------------------------------------------------------------------------
        ' Variabili di comodo
        Dim currentStackTrace As New StackTrace
        ' Frame 0 is this method itself. Dots in the type name become "->", and the result is
        ' wrapped in braces for the log and error box.
        Dim Nome_Routine As String = "{" & Replace(currentStackTrace.GetFrame(0).GetMethod().ReflectedType.ToString, ".", "->") & "->" & currentStackTrace.GetFrame(0).GetMethod().Name & "}"
        If Verboso Then SEZ_LOG.SUBROUTINE(Nome_Routine)

        ' Imposta stato in errore
        Dim MyErr As Integer = 0

        Dim IT As Integer = 0
        ' The first index is the language (OPZ_Linguaggio must be 0-6). The second is the message
        ' slot, with 98 for failure and 99 for success.
        Dim MSG(6, 99) As String

        IT = 0
        MSG(0, IT) = "Error checking..."
        MSG(1, IT) = "Controllo degli errori..."
        MSG(2, IT) = "La vérification des erreurs..."
        MSG(3, IT) = "Fehlerüberprüfung..."
        MSG(4, IT) = "Comprobación de errores..."
        MSG(5, IT) = "Verificação de erros..."
        MSG(6, IT) = "Проверка ошибок..."

        IT = IT + 1
        MSG(0, IT) = "Error Message: "
        MSG(1, IT) = "Messaggio di errore: "
        MSG(2, IT) = "Message d'erreur: "
        MSG(3, IT) = "Fehlermeldung: "
        MSG(4, IT) = "Mensaje de error: "
        MSG(5, IT) = "Mensagem de erro: "
        MSG(6, IT) = "Сообщение об ошибке: "

        IT = IT + 1
        MSG(0, IT) = "Error code: "
        MSG(1, IT) = "Codice errore: "
        MSG(2, IT) = "Code d'erreur: "
        MSG(3, IT) = "Fehlercode: "
        MSG(4, IT) = "Código de error: "
        MSG(5, IT) = "Código de erro: "
        MSG(6, IT) = "Код ошибки: "

        IT = IT + 1
        MSG(0, IT) = "Time test."
        MSG(1, IT) = "Test dei tempi."
        MSG(2, IT) = "Test du temps."
        MSG(3, IT) = "Zeittest."
        MSG(4, IT) = "Prueba de tiempo."
        MSG(5, IT) = "Teste de tempo."
        MSG(6, IT) = "Тест времени."

        IT = IT + 1
        MSG(0, IT) = "Test of the date."
        MSG(1, IT) = "Test della data."
        MSG(2, IT) = "Test de la date."
        MSG(3, IT) = "Test des Datums."
        MSG(4, IT) = "Prueba de la fecha."
        MSG(5, IT) = "Teste da data."
        MSG(6, IT) = "Проверка даты."

        IT = IT + 1
        MSG(0, IT) = "Time test."
        MSG(1, IT) = "Test dell'orario."
        MSG(2, IT) = "Test du temps."
        MSG(3, IT) = "Zeittest."
        MSG(4, IT) = "Prueba de tiempo."
        MSG(5, IT) = "Teste de tempo."
        MSG(6, IT) = "Тест времени."

        IT = IT + 1
        MSG(0, IT) = "The date chosen is in the past."
        MSG(1, IT) = "La data scelta è già passata."
        MSG(2, IT) = "La date choisie est déjà dépensé."
        MSG(3, IT) = "Das Datum gewählt ist in der Vergangenheit."
        MSG(4, IT) = "La fecha elegida es en el pasado."
        MSG(5, IT) = "A data escolhida é no passado."
        MSG(6, IT) = "Выбранная дата в прошлом."

        IT = IT + 1
        MSG(0, IT) = "The time has already passed."
        MSG(1, IT) = "L'orario è già passato."
        MSG(2, IT) = "Le temps est déjà passé."
        MSG(3, IT) = "Die Zeit ist bereits vergangen."
        MSG(4, IT) = "El tiempo ya ha pasado."
        MSG(5, IT) = "O tempo já passou."
        MSG(6, IT) = "Время уже прошло."

        IT = 98
        MSG(0, IT) = "Test failed"
        MSG(1, IT) = "Test non superato"
        MSG(2, IT) = "Le test a échoué"
        MSG(3, IT) = "Test fehlgeschlagen"
        MSG(4, IT) = "Prueba fallida"
        MSG(5, IT) = "Teste falhou"
        MSG(6, IT) = "Тест не пройден"

        IT = 99
        MSG(0, IT) = "Test passed"
        MSG(1, IT) = "Test superato"
        MSG(2, IT) = "Test passé"
        MSG(3, IT) = "Test bestanden"
        MSG(4, IT) = "Prueba aprobada"
        MSG(5, IT) = "O teste passou"
        MSG(6, IT) = "Тест прошел"

        Dim Conta As Integer = 0
        If Verboso Then
            SEZ_LOG.LINE("━"c, 60, 0)
            SEZ_LOG.WRITE(MSG(OPZ_Linguaggio, 0))
            SEZ_LOG.LINE("━"c, 60, 0)
        End If

        ' -----------------------------------------------------------------------------
        ' Verifica la data
        ' -----------------------------------------------------------------------------
        ' Prendo l'orario dalla data
        Dim T1 As DateTime = DateTime.Parse(Main.DateTimePicker_ORARIO.Text)
        ' Prendo la data come data senza orario
        Dim MyDate As DateTime = DateTime.Parse(Main.DateTimePicker_DATA.Text)
        ' Fissa orario al momento attuale
        Dim DTNow As DateTime = Now
        ' imposta la data impostata sulla data del calendario con l'orario impostato nel calendario
        Dim DT02 As DateTime = DateTime.Parse(MyDate.ToShortDateString & " " & T1.ToShortTimeString)

        ' Variabile per calcolare la differenza, espressa in secondi, tra la data-ora attuale e la data-ora attesa
        Dim Differenza As Long = 0

        ' MODALITA' DI LAVORO DATA (giorno: orario)
        If Main.Data_RadioButton.Checked And Main.RadioButton_DMODE.Checked Then
            ' Only the date mode with a calendar date can fail. The time-only option rolls over to
            ' tomorrow, so it is never negative. The parses above sit outside this Try, so a parse
            ' error there is not turned into code 4.
            Try
                Differenza = CALC_SECS_to_NEXT()
                If Verboso Then
                    SEZ_LOG.WRITE(Format(Conta, "(00):") & " " & MSG(OPZ_Linguaggio, 3))
                    SEZ_LOG.WRITE(DT02.ToShortDateString & " " & DT02.ToLongTimeString)
                    SEZ_LOG.WRITE(DTNow.ToShortDateString & " " & DTNow.ToLongTimeString)
                End If
                ' A running job whose own countdown has come down to 0 has reached its date: that is
                ' not a date in the past.
                If Differenza < 0 And Not (STATUS_JOB_is_STARTED And STATUS_TIME_CONTO_ALLA_ROVESCIA = 0) Then
                    ' Errore 8 Popup
                    MyErr = 8
                    ' Visualizza MSGBOX
                    Dim TESTO As String = DT02.ToShortDateString & " " & DT02.ToLongTimeString & vbCrLf & DTNow.ToShortDateString & " " & DTNow.ToLongTimeString & vbCrLf & vbCrLf & MSG(OPZ_Linguaggio, 5) & vbCrLf & vbCrLf & MSG(OPZ_Linguaggio, 6).TrimEnd("."c) & "/" & MSG(OPZ_Linguaggio, 7)
                    ' The whole message is upper-cased, including the two timestamps.
                    TESTO = TESTO.ToUpper
                    If Verboso Then
                        SEZ_LOG.WRITE(MSG(OPZ_Linguaggio, 1) & MSG(OPZ_Linguaggio, 5))
                        SEZ_LOG.WRITE(MSG(OPZ_Linguaggio, 2) & MyErr.ToString)
                        SEZ_LOG.WRITE("✘ " & MSG(OPZ_Linguaggio, 98))
                        SEZ_LOG.LINE("━"c, 60, 0)
                        ' The error box is shown only in verbose mode. A silent call just returns
                        ' 8.
                        Call MSGBOX_SHOW_ERROR(TESTO, Nome_Routine, MyErr, False)
                    End If
                    Return MyErr
                Else
                    If Verboso Then SEZ_LOG.WRITE("✔ " & MSG(OPZ_Linguaggio, 99))
                    If Verboso Then SEZ_LOG.LINE("━"c, 60, 0)
                End If
                Conta = Conta + 1
            Catch ex As Exception
                ' Code 4 covers any exception from the calculation, including a picker text that
                ' cannot be parsed.
                Call MSGBOX_SHOW_ERROR(ex, Nome_Routine, Err.Number, Verboso)
                MyErr = 4
                Return MyErr
            End Try
        End If

        ' Time mode has nothing that can expire, so it always logs a pass and returns 0.
        If Main.RadioButton_TMODE.Checked Then
            If Verboso Then SEZ_LOG.WRITE(Format(Conta, "(00):") & " " & MSG(OPZ_Linguaggio, 3))
            If Verboso Then SEZ_LOG.WRITE(MyDate.ToShortDateString & " " & MyDate.ToLongTimeString)
            If Verboso Then SEZ_LOG.WRITE(DTNow.ToShortDateString & " " & DTNow.ToLongTimeString)
            If Verboso Then SEZ_LOG.WRITE("✔ " & MSG(OPZ_Linguaggio, 99))
            If Verboso Then SEZ_LOG.LINE("━"c, 60, 0)
        End If

        Return 0

    End Function

End Class
