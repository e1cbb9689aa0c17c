Imports System.Diagnostics.Process
Imports System.IO
Imports Microsoft.Win32

Partial Module Commons

    ' Comprende la lingua utilizzata dal programma (I, E, F, D, S, P, R)


    '  ************************     GESTIONE JOB       ************************

    ' Gestione delle cartelle multiple di origine, possibilità di gestire più cartelle nello stesso JOB

    ' E' la cartella di destinazione contenuta del file JOB su cui opera

    ' E'il comando che il JOB dovrà eseguire all'interno di MoveBOT 2020


    '  ************************     AREA MONITOR       ************************

    ' Prossimo avvio

    ' Tempo trascorso

    ' Numerazione File / Totale in carico al JOB

    ' Dimensione File / Totale in carico al JOB

    ' Area di visualizzazione del dato di velocita del sottosistema I/O

    ' Numero del ciclo in passato


    ' Sistema la barra di progresso che si trova in MAGICBUFFER

    ' Velocita espressa in byte al secondo che scorre durante il trasferimento

    ' Media della velocita di trasferimento tra un file e l'altro

    ' Gestione dei file presenti nel buffer realtime, contiene il progresso parziale di un trasferimento. Serve a controllare effettivamente se la copia di un file da cominciato

    ' Gestione dei file nei vari sniffer

    ' Gestione dei file da copiare

    ' Gestione dei file copiati e rinominati nel sistema di Destinazione

    ' Gestione dell'avvio del JOB

    ' Gestione della pausa del JOB

    ' Gestione della fermata del JOB

    ' Gestione del tempo della cronometro in cronosecondi

    ' Gestione dei secondi in conto alla rovescia

    ' Gestione del contatore di tempo di un ciclo

    ' Gestione del numero di elementi in totale

    ' Gestione dell'avvio del JOB

    ' Contiene il numero del ciclo durante una esecuzione

    ' Determina se l'executor copy eseguir sta lavorando

    ''' <summary>Chiude il programma, da usarsi SOLO DAL Main</summary>
    Public Function EXIT_FROM_MOVEBOT(Optional ByVal FinalText As String = "") As Boolean
        ' Ottiene le informazioni locali sulla pila
        Dim st As StackTrace, Routine_Origine As String
        st = New StackTrace
        ' Frame 0 of a fresh StackTrace is this method itself, so the log tag reads like
        ' "{MoveBOT_2020->Commons->EXIT_FROM_MOVEBOT}", with the dots of the type name turned into
        ' "->".
        Routine_Origine = "{" & Replace(st.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & st.GetFrame(0).GetMethod.Name & "}"
        SEZ_LOG.SUBROUTINE(Routine_Origine)

        Dim final_question As Boolean = True

        ' The first index is the language and is read with OPZ_Linguaggio, so that value must stay
        ' within 0 to 6 or every lookup throws IndexOutOfRangeException. The second index is the
        ' message ID.
        Dim translate(6, 2) As String, ID As Byte

        ID = 0
        translate(0, ID) = "Quit the program?"
        translate(1, ID) = "Chiudere il programma?"
        translate(2, ID) = "Quittez le programme?"
        translate(3, ID) = "Beenden Sie das Programm?"
        translate(4, ID) = "Salir del programa?"
        translate(5, ID) = "Sair Do programa?"
        translate(6, ID) = "Выход из программы?"


        ID = 1
        translate(0, ID) = "It is not possible to exit the program. You must end current operations first or you must press STOP on the main screen."
        translate(1, ID) = "Non è possibile uscire dal programma. Occorre terminare prima le operazioni correnti oppure devi premere STOP nella schermata principale."
        translate(2, ID) = "Il n'est pas possible de quitter le programme. Vous devez d'abord mettre fin aux opérations en cours ou vous devez appuyer sur STOP sur l'écran principal."
        translate(3, ID) = "Das Programm kann nicht beendet werden. Sie müssen zuerst die aktuellen Vorgänge beenden oder auf dem Hauptbildschirm STOP drücken."
        translate(4, ID) = "No es posible salir del programa. Primero debe finalizar las operaciones actuales o debe presionar STOP en la pantalla principal."
        translate(5, ID) = "Não é possível sair do programa. Você deve encerrar as operações atuais primeiro ou pressionar STOP na tela principal."
        translate(6, ID) = "Невозможно выйти из программы. Сначала вы должны завершить текущие операции или нажать STOP на главном экране."

        ID = 2
        translate(0, ID) = "Program execution resumes."
        translate(1, ID) = "L'esecuzione del programma riprende."
        translate(2, ID) = "L'exécution du programme reprend."
        translate(3, ID) = "Die Programmausführung wird fortgesetzt."
        translate(4, ID) = "Se reanuda la ejecución del programa."
        translate(5, ID) = "A execução do programa é retomada."
        translate(6, ID) = "ыполнение программы возобновляется."


        ' While a job is running, exit is refused and the job keeps going. STATUS_JOB_is_STARTED
        ' is True only while SET_START is inside SEZ_JOB.START.
        If STATUS_JOB_is_STARTED Then
            MSGBOX_SHOW_INFO(translate(OPZ_Linguaggio, 1) & vbCrLf & translate(OPZ_Linguaggio, 2), 1)
            SEZ_LOG.WRITE(">> : " & translate(OPZ_Linguaggio, 2))
            final_question = False
        Else
            Dim answer As DialogResult
            Dim question As String = ""
            ' A caller-supplied text is shown on its own line above the standard question.
            If FinalText = "" Then
                question = translate(OPZ_Linguaggio, 0)
            Else
                question = FinalText & vbCrLf & translate(OPZ_Linguaggio, 0)
            End If
            answer = MSGBOX_SHOW_QUESTION(question)

            If answer = System.Windows.Forms.DialogResult.Yes Then
                ' End stops the process at once without raising form closing events or calling
                ' Dispose, so the job and options must be saved before it.
                SEZ_JOB.SET_VAR(False, "")
                SEZ_JOB.SAVE("")
                SEZ_OPZ.SAVE(False)


                SEZ_LOG.WRITE("    ______     ________      ______     ________ ")
                SEZ_LOG.WRITE("   |  _ \ \   / /  ____|    |  _ \ \   / /  ____|")
                SEZ_LOG.WRITE("   | |_) \ \_/ /| |__       | |_) \ \_/ /| |__")
                SEZ_LOG.WRITE("   |  _ < \   / |  __|      |  _ < \   / |  __|")
                SEZ_LOG.WRITE("   | |_) | | |  | |____     | |_) | | |  | |____")
                SEZ_LOG.WRITE("   |____/  |_|  |______|    |____/  |_|  |______|")
                SEZ_LOG.WRITE("")

                SEZ_LOG.LINE("━"c, 60, 0)

                TIME_SLEEP(2000)

                ' The tray icon is disposed explicitly because End will not do it, and an
                ' undisposed NotifyIcon can stay in the notification area.
                Main.NotifyIcon1.Dispose() : Main.Dispose()
                End
            Else
                final_question = False
            End If

        End If
        ' When this returns at all it returns False: the only path that leaves final_question True
        ' ends the process with End first.
        Return final_question
    End Function
    ''' <summary>Chiude il programma in caso di errore critico aggiungendo in testa al messaggio di default ( a meno che non lo si modifichi ) NOME_PROGRAMMA: Testo da visualizzare</summary>
    ''' <param name="Nome_Routine">Nome della routine in cui il metodo viene invocato</param>
    ''' <param name="Mostra_Messaggio">Mostra un messaggio prima di uscire (True / False) | Default è True</param>
    Public Sub EXIT_PROGRAM(Optional ByVal Nome_Routine As String = "", Optional ByVal Mostra_Messaggio As Boolean = True)
        ' Ottiene le informazioni locali sulla pila
        Dim st As StackTrace, Routine_Origine As String
        st = New StackTrace
        Routine_Origine = "{" & Replace(st.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & st.GetFrame(0).GetMethod.Name & "}"
        SEZ_LOG.SUBROUTINE(Routine_Origine)


        Dim translate(6, 1) As String, ID As Byte

        ID = 0
        translate(0, ID) = "The program will now be closed"
        translate(1, ID) = "Il programma verrà ora chiuso"
        translate(2, ID) = "Le programme va maintenant être fermé"
        translate(3, ID) = "Das Programm wird jetzt geschlossen"
        translate(4, ID) = "El programa ahora estará cerrado"
        translate(5, ID) = "O programa será fechado agora"
        translate(6, ID) = "Программа теперь будет закрыта"


        ID = 1
        translate(0, ID) = "Function or subroutine not specified."
        translate(1, ID) = "Funzione o subroutine non specificata."
        translate(2, ID) = "Fonction ou sous-programme non spécifié."
        translate(3, ID) = "Funktion oder Unterprogramm nicht angegeben."
        translate(4, ID) = "Función o subrutina no especificada."
        translate(5, ID) = "Função ou sub-rotina não especificada."
        translate(6, ID) = "Функция или подпрограмма не указана."

        ' An empty routine name is replaced by a localized placeholder so the log line never ends
        ' with a bare "->".
        If Nome_Routine = "" Then Nome_Routine = translate(OPZ_Linguaggio, 1)
        If Mostra_Messaggio Then MessageBox.Show(translate(OPZ_Linguaggio, 0), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

        SEZ_LOG.WRITE(translate(OPZ_Linguaggio, 0) & "->" & Nome_Routine)
        ' Unlike EXIT_FROM_MOVEBOT, nothing is saved here before End.
        Main.Dispose()

        End
    End Sub

    ''' <summary>Gestice la barra di progresso parziale</summary>
    ''' <param name="numeratore">Frazione</param>
    ''' <param name="denominatore">Frazionamento</param>
    Public Sub Progresso_Parziale(ByVal numeratore As Long, ByVal denominatore As Long)


        ' A zero or negative denominator is treated as 0 of 1. Otherwise 0/0 gives NaN, and
        ' converting NaN into the Integer Value throws.
        If denominatore <= 0 Then
            denominatore = 1
            numeratore = 0
        End If

        ' Only the upper end is clamped, so callers must pass a numerator of at least 0.
        ' ProgressBar.Value rejects anything outside Minimum..Maximum.
        If numeratore > denominatore Then numeratore = denominatore
        Dim t_perc As Double = numeratore / denominatore

        Main.ProgressBar1.Minimum = 0
        Main.ProgressBar1.Maximum = 100
        ' The Double is converted to Integer by rounding to nearest, ties to even. For example,
        ' 2/3 gives 66.67 and shows 67, while 1/8 gives 12.5 and shows 12.
        Main.ProgressBar1.Value = (t_perc * 100)

        ' Format "p" multiplies by 100 and adds the percent sign using the current culture. For
        ' example, 0.25 becomes "25.00 %" or "25,00 %" depending on the culture.
        Main.Label18.Text = Format(t_perc, "p")

        ' Utilizzo questo metodo semplice: il comando fa eseguire a windows
        ' alcune piccole cose in coda rendendo fluida la GUI
        Application.DoEvents()
    End Sub
    ''' <summary>Gestice la barra di progresso totale</summary>
    ''' <param name="numeratore">Frazione</param>
    ''' <param name="denominatore">Frazionamento</param>
    Public Sub Progresso_Totale(ByVal numeratore As Long, ByVal denominatore As Long)
        ' Same guards as Progresso_Parziale: a non-positive denominator shows 0%, and the result
        ' is clamped at 100%.
        If denominatore <= 0 Then
            denominatore = 1
            numeratore = 0
        End If

        If numeratore > denominatore Then numeratore = denominatore
        Dim t_perc As Double = numeratore / denominatore

        Main.ProgressBar2.Minimum = 0
        Main.ProgressBar2.Maximum = 100
        Main.ProgressBar2.Value = (t_perc * 100)


        Main.Label19.Text = Format(t_perc, "p")

        ' Same re-entrancy as the partial bar: queued clicks run here.
        Application.DoEvents()

    End Sub

    ''' <summary>Visualizza una richiesta se si vuole stoppare il programma</summary>
    Public Sub SET_STOP(Optional Question As Boolean = True)
        ' Ottiene le informazioni locali sulla pila
        Dim st As StackTrace, Routine_Origine As String
        st = New StackTrace
        Routine_Origine = "{" & Replace(st.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & st.GetFrame(0).GetMethod.Name & "}"
        SEZ_LOG.SUBROUTINE(Routine_Origine)


        Dim id_X As Integer = 0

        Dim translate(6, 2) As String

        id_X = 0
        translate(0, id_X) = "Do you want to stop the process permanently?"
        translate(1, id_X) = "Vuoi fermare definitivamente il processo? "
        translate(2, id_X) = "Voulez-vous arrêter le processus de manière permanente?"
        translate(3, id_X) = "Möchten Sie den Vorgang dauerhaft stoppen?"
        translate(4, id_X) = "¿Quieres detener el proceso de forma permanente?"
        translate(5, id_X) = "Deseja interromper o processo permanentemente?"
        translate(6, id_X) = "Вы хотите остановить процесс навсегда?"

        id_X = 1
        translate(0, id_X) = "It may take a few minutes for the operation to complete."
        translate(1, id_X) = "Potrebbe essere necessario qualche minuto per il completamento dell'operazione."
        translate(2, id_X) = "Cela peut prendre quelques minutes pour que l'opération se termine."
        translate(3, id_X) = "Es kann einige Minuten dauern, bis der Vorgang abgeschlossen ist."
        translate(4, id_X) = "La operación puede tardar unos minutos en completarse."
        translate(5, id_X) = "Pode levar alguns minutos para a operação ser concluída."
        translate(6, id_X) = "Операция может занять несколько минут."


        ' Calling SET_PAUSE while paused toggles back to running. Because the flag becomes False,
        ' any SET_PAUSE wait loop still spinning further down the stack also ends, so the stop can
        ' be seen by the job.
        If STATUS_JOB_is_PAUSED Then
            SET_PAUSE(100)
        End If

        ' The dashboard stays disabled while the question is open so its buttons cannot re-enter
        ' this code. It is re-enabled on every path below.
        Main.GroupBox_DASH.Enabled = False

        ' The countdown is frozen during the question. It is resumed only when the user answers
        ' No; after a Yes it stays stopped.
        SEZ_TIME.COUNTDOWN_STOP()

        If Question Then
            If MSGBOX_SHOW_QUESTION(translate(OPZ_Linguaggio, 0) & vbCrLf & vbCrLf & translate(OPZ_Linguaggio, 1)) = DialogResult.Yes Then
                ' This only raises the flag. Work stops when the running loops next test
                ' STATUS_JOB_is_STOPPED, which is why the message warns it may take minutes.
                STATUS_JOB_is_STOPPED = True
            Else
                STATUS_JOB_is_STOPPED = False
                SEZ_TIME.COUNTDOWN_CONTINUE()
            End If
        Else
            STATUS_JOB_is_STOPPED = True
        End If
        Main.GroupBox_DASH.Enabled = True
    End Sub
    ''' <summary>Setta i comportamenti e le variabili quando viene chiamato l'avvio dei JOB</summary>
    Public Sub SET_START()

        Dim translate(6, 3) As String

        Dim ID_X As Integer = 0
        ID_X = 0
        translate(0, ID_X) = "Processor of JOB files started"
        translate(1, ID_X) = "Processore di file JOB avviato"
        translate(2, ID_X) = "Processeur de fichiers JOB activé"
        translate(3, ID_X) = "Prozessor von JOB-Dateien gestartet"
        translate(4, ID_X) = "Procesador de archivos JOB activado"
        translate(5, ID_X) = "Processador de arquivos JOB activado"
        translate(6, ID_X) = "Процессор файлов JOB активируется"

        ID_X += 1
        translate(0, ID_X) = "JOB file processor disabled"
        translate(1, ID_X) = "Processore di file JOB disattivato"
        translate(2, ID_X) = "Processeur de fichier JOB désactivé"
        translate(3, ID_X) = "JOB-Dateiprozessor deaktiviert"
        translate(4, ID_X) = "Procesador de archivos JOB deshabilitado"
        translate(5, ID_X) = "Processador de arquivo JOB desativado"
        translate(6, ID_X) = "Файловый процессор JOB отключен"

        ID_X += 1
        translate(0, ID_X) = "Instant Command is activated. Do you want to deactivate it?"
        translate(1, ID_X) = "Il Comando Istantaneo è attivato. Vuoi disattivarlo?"
        translate(2, ID_X) = "La commande instantanée est activée. Voulez-vous la désactiver?"
        translate(3, ID_X) = "Sofortiger Befehl ist aktiviert. Möchten Sie es deaktivieren?"
        translate(4, ID_X) = "El comando instantáneo está activado. ¿Quieres desactivarlo?"
        translate(5, ID_X) = "Comando instantâneo está ativado. Deseja desativá-lo?"
        translate(6, ID_X) = "Мгновенная команда активирована. Вы хотите деактивировать это?"

        ' Qui effettuo una sorta di reset delle variabili in modo tale da ripristinare il conteggio a 0 e azzeriare
        ' onde evitare di avere dati non concordi nella gestione e visualizzazione su schermo durante i check
        MONITOR_Num_File = "0/0"
        STATUS_TOTAL_FILES = 0

        ' Valore che determina la barra di progresso generale all'interno del PANEL che gestisce il passaggio dei file
        STATUS_Byte_Elab_CORRENTI = 0

        ' Valore che determina la barra di progresso generale all'interno del PANEL che gestisce il passaggio dei file
        PROGRESS_BAR_T_DIM_TOTALE = 0

        ' STATUS_SPEED_AVG solo visualizzazione, indica la media da tutti i file processati
        STATUS_SPEED_AVG = 0

        ' STATUS_SPEED_Elaborazione contatore, viene ripristinata a zero ad ogni elaborazione
        STATUS_SPEED_Elaborazione = 0

        ' PROGRESS_BAR_MAGICBUFFER contatore, viene ripristinata a zero ad ogni elaborazione, serve per gestire la barra di progresso e capire se un file è in copia dai valori a zero
        PROGRESS_BAR_MAGICBUFFER_txt = 0
        PROGRESS_BAR_MAGICBUFFER_per = 0

        ' CRONOMETRO
        ' Prepara il cronometro con tutti i valori a Zero
        STATUS_TIME_CRONOSECONDI = 0
        Main.Label_MAGICBUFFER_val.Text = "0,00 B"

        Main.ProgressBar_MagicBuffer.Value = 0

        ' Valore che determina il file in lavorazione dentro lo sniffer
        Main.Label_SNIFFER_N_now.Text = "0"
        Main.Label_SNIFFER_D_now.Text = "0,00 B"
        Main.Label_SNIFFER_N_old.Text = "0"
        Main.Label_SNIFFER_D_old.Text = "0,00 B"

        ' Disattiva il comando istantaneo
        If Main.CheckBox_Instant_Command.Checked And Main.RadioButton_DMODE.Checked Then
            ' The checkbox is highlighted in yellow and repainted immediately, so the highlight is
            ' already visible when the modal question appears.
            Main.CheckBox_Instant_Command.BackColor = Color.Yellow
            Main.CheckBox_Instant_Command.Refresh()
            If MSGBOX_SHOW_QUESTION(translate(OPZ_Linguaggio, 2)) = DialogResult.Yes Then
                Main.CheckBox_Instant_Command.Checked = False
            Else
                Main.CheckBox_Instant_Command.BackColor = Color.Transparent
            End If
        Else
            Main.CheckBox_Instant_Command.BackColor = Color.Transparent
        End If

        ' Scrive l'avvio del job
        SEZ_LOG.WRITE(JOB_Comando_Da_Eseguire)
        SEZ_LOG.LINE("━"c, 60, 0)
        SEZ_LOG.WRITE(translate(OPZ_Linguaggio, 0))

        ' Configura il pannello per l'avvio del JOB
        JOB_STARTED_PANEL_ACTIVED(False, False, True, False, False)

        ' Setta alcuni valori
        STATUS_JOB_is_STOPPED = False : STATUS_JOB_is_STARTED = True

        ' Avvia il processore JOB
        SEZ_JOB.START(True)

        ' Resetta variabile
        STATUS_JOB_is_STARTED = False


        ' Finalizza il JOB
        SEZ_LOG.WRITE(translate(OPZ_Linguaggio, 1))

        ' The countdown to the next start is recalculated only after the job processor has
        ' returned.
        STATUS_TIME_CONTO_ALLA_ROVESCIA = SEZ_TIME.CALC_SECS_to_NEXT()
        MONITOR_Time_Passed = "00:00:00"

        SEZ_TIME.CRONOMETRO_STOP()
        SEZ_TIME.COUNTDOWN_STOP()
        SEZ_TIME.SPEED_CALCULATION_STOP()

        ' Configura il pannello per lo stop del JOB
        STATUS_JOB_is_STOPPED = True : STATUS_JOB_is_STARTED = False : STATUS_N_CICLO = 0
        SEZ_LOG.LINE("━"c, 60, 0)
        JOB_STARTED_PANEL_ACTIVED(True, True, False, False, True)
    End Sub
    ''' <summary>Setta lo stato di pausa in cui il JOB deve rimanere fino alla sua ripresa</summary>
    Public Sub SET_PAUSE(Optional ByVal time_tick As Integer = 100)
        ' The same call both pauses and resumes. A resuming call flips the flag, so its own wait
        ' loop below ends at once.
        If STATUS_JOB_is_PAUSED = True Then
            STATUS_JOB_is_PAUSED = False
            SEZ_TIME.CRONOMETRO_CONTINUE()

            Main.Timer_ContoAllaRovescia.Start()
        Else
            STATUS_JOB_is_PAUSED = True
            SEZ_TIME.CRONOMETRO_STOP()

            Main.Timer_ContoAllaRovescia.Stop()
        End If
        ' The log line shows the button text together with the new pause state.
        SEZ_LOG.WRITE(Main.Button_PAUSA.Text & " -> " & STATUS_JOB_is_PAUSED.ToString())
        ' A pausing call does not return until another call clears STATUS_JOB_is_PAUSED. time_tick
        ' is both the sleep and the polling interval in milliseconds.
        Do
            TIME_SLEEP(time_tick)
            Application.DoEvents()
        Loop Until STATUS_JOB_is_PAUSED = False
        ' This runs on both the pause and the resume path once the flag is False.
        SEZ_TIME.CRONOMETRO_CONTINUE()
    End Sub
    ''' <summary>Valuta il JOB corrente, serve a settare le variabili e valutare eventuali errori</summary>
    Public Sub SET_CHECK()
        ' Clears a stop left over from a previous run, so the check is not cut short.
        STATUS_JOB_is_STOPPED = False

        ' Struttura una funzione di reset al valore iniziale
        MONITOR_RESET_VALUE()

        ' La seguente funzione implica che i pannelli vengano disattivati
        ALL_PANEL_OnOFF(False)

        ' The stopwatch runs only for the duration of ERROR_CHECKING.
        SEZ_TIME.CRONOMETRO_START()

        Dim OUT_Check As Integer
        OUT_Check = ERROR_CHECKING(Main.CheckBox_VERBOSE.Checked, False)

        SEZ_TIME.CRONOMETRO_STOP()

        ALL_PANEL_OnOFF(True)
        JOB_STARTED_PANEL_ACTIVED(True, True, False, False, False)

    End Sub

    ''' <summary>Funzione che resetta il valore d'inizio</summary>
    Public Sub MONITOR_RESET_VALUE()
        STATUS_Contatore_Tempo = 0
        STATUS_N_File_Origine = 0 : STATUS_D_File_Origine = 0
        STATUS_SPEED_Elaborazione = 0
        STATUS_N_CICLO = 0


        MONITOR_Next_Start = SEZ_TIME.SHOW_CALCULATION()
        MONITOR_Time_Passed = "00:00:00"
        MONITOR_Num_File = "0"
        MONITOR_Dim_File = "0,00 B"
        MONITOR_Speed = "0,00 B/s"
        MONITOR_Cycle = "000"
        ' A denominator of 1 with a numerator of 0 gives exactly 0% on both bars.
        Progresso_Totale(0, 1)
        Progresso_Parziale(0, 1)
        Main.ProgressBar_MagicBuffer.Value = 0

        ' Attiva la visualizzazione
        Main.Label_Mon_Next_Start.Text = SEZ_TIME.SHOW_CALCULATION()
        Main.Label_Mon_Time_Passed.Text = MONITOR_Time_Passed
        Main.Label_Mon_Num_File.Text = MONITOR_Num_File
        Main.Label_Mon_Dim_File.Text = MONITOR_Dim_File
        Main.Label_Mon_Speed.Text = BYTE_Converter(STATUS_SPEED_Elaborazione, 2)
        Main.Label_Mon_Cycle.Text = Format(STATUS_N_CICLO, "000")

        Application.DoEvents()
        TIME_SLEEP(500)
    End Sub

    ''' <summary>Determina se elaborare o meno il contenuto del disco</summary>
    Public Sub THE_LIST_DEST_CREATOR()
        ' Ottiene le informazioni locali sulla pila
        Dim st As StackTrace, Routine_Origine As String
        st = New StackTrace
        Routine_Origine = "{" & Replace(st.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & st.GetFrame(0).GetMethod.Name & "}"
        SEZ_LOG.SUBROUTINE(Routine_Origine)


        Dim id_X As Integer = 0

        Dim translate(6, 2) As String

        id_X = 0
        translate(0, id_X) = "Creation of the folder"
        translate(1, id_X) = "Creazione della cartella"
        translate(2, id_X) = "Création du dossier"
        translate(3, id_X) = "Erstellung des Ordners"
        translate(4, id_X) = "Creación de la carpeta"
        translate(5, id_X) = "Criação da pasta"
        translate(6, id_X) = "Создание папки"


        ' Serve a gestire il nome del percorso di destinazione
        Dim dest_ID As Long = 0

        ' Ridefinisce la dimensione dell'array
        ReDim STATUS_File_Destinazione(STATUS_File_Origine.GetUpperBound(0))
        ' If the checkup failed, the array keeps its size but every entry stays Nothing.
        If STATUS_CHECKUP_OK Then
            For Each File_Ori As String In STATUS_File_Origine
                For Each Folder_Ori As String In JOB_Cartelle_di_Origine
                    ' Stop is tested on every inner step. The remaining destination entries stay
                    ' Nothing and the panel is reset before leaving.
                    If STATUS_JOB_is_STOPPED Then
                        SEZ_LOG.WRITE("Stop the subroutine > " & Routine_Origine)
                        JOB_STARTED_PANEL_ACTIVED(True, True, False, False, True)
                        Exit Sub
                    End If
                    ' This matches when the source folder text, closed by a directory separator,
                    ' appears anywhere in the file path, not only at its start; "C:\Data2\a.txt"
                    ' does not match "C:\Data".
                    If InStr(File_Ori, CARTELLA_CHIUSA(Folder_Ori)) <> 0 Then
                        Dim sep_pos As Integer
                        ' A 3-character folder is a drive root. For example, with File_Ori =
                        ' "C:\Data\a.txt" and destination "E:\Out", the result is
                        ' "E:\Out\Data\a.txt".
                        If Folder_Ori.Length = 3 Then
                            ' Questo rappresenta le directory principali nel caso in cui si utilizzi C:\ o D:\
                            STATUS_File_Destinazione(dest_ID) = JOB_Cartella_di_Destinazione & "\" & Microsoft.VisualBasic.Right(File_Ori, File_Ori.Length - 3)
                        Else
                            ' Questo rappresenta le directory a partire dalla 2 sotto-cartella
                            sep_pos = InStrRev(Folder_Ori, Path.DirectorySeparatorChar)
                            Dim pp As String
                            pp = Mid(File_Ori, sep_pos, Len(File_Ori))
                            ' pp always starts with the directory separator, so the destination
                            ' folder must not end with one.
                            STATUS_File_Destinazione(dest_ID) = JOB_Cartella_di_Destinazione & pp
                        End If


                        ' CreateDirectory also creates any missing parent folders.
                        If Not Directory.Exists(Path.GetDirectoryName(STATUS_File_Destinazione(dest_ID))) Then
                            Directory.CreateDirectory(path:=Path.GetDirectoryName(STATUS_File_Destinazione(dest_ID)))
                            SEZ_LOG.WRITE(translate(OPZ_Linguaggio, 0) & ": " & Path.GetDirectoryName(STATUS_File_Destinazione(dest_ID)))
                        End If
                        ' The first matching source folder decides, whether or not the folder
                        ' already exists from a previous run.
                        Exit For
                    End If
                    Application.DoEvents()
                Next
                ' The index advances for every source file, matched or not, so unmatched files
                ' leave a Nothing entry instead of shifting the others.
                dest_ID += 1
            Next
        End If

    End Sub


    ''' <summary>Esegue il comando effettivo sui file richiesto dal JOB</summary>
    Public Sub THE_EXECUTOR()
        ' Ottiene le informazioni locali sulla pila
        Dim st As StackTrace, Routine_Origine As String
        st = New StackTrace
        Routine_Origine = "{" & Replace(st.GetFrame(0).GetMethod.ReflectedType.ToString, ".", "->") & "->" & st.GetFrame(0).GetMethod.Name & "}"
        SEZ_LOG.SUBROUTINE(Routine_Origine)


        ' This flag is True only for the duration of this routine.
        STATUS_Executor_is_working = True


        Dim id_X As Integer = 0
        Dim translate(6, 6) As String

        id_X = 0
        translate(0, id_X) = "I'm running the commands..."
        translate(1, id_X) = "Sto eseguendo i comandi..."
        translate(2, id_X) = "Je lance les commandes..."
        translate(3, id_X) = "Ich führe die Befehle aus..."
        translate(4, id_X) = "Estoy ejecutando los comandos..."
        translate(5, id_X) = "Eu estou correndo os comandos..."
        translate(6, id_X) = "Я бегу команды..."

        id_X = 1
        translate(0, id_X) = "Detected variation in the number of files"
        translate(1, id_X) = "Rilevata variazione nel numero di file"
        translate(2, id_X) = "Variation du nombre de fichiers détectés"
        translate(3, id_X) = "Unterschiede in der Anzahl der Dateien festgestellt"
        translate(4, id_X) = "Variación detectada en la cantidad de archivos"
        translate(5, id_X) = "Variação detectada no número de arquivos"
        translate(6, id_X) = "Обнаруженное изменение количества файлов"

        id_X = 2
        translate(0, id_X) = "Detected variation in the overall size of the files"
        translate(1, id_X) = "Rilevata variazione della dimensione complessiva dei file"
        translate(2, id_X) = "Variation détectée dans la taille globale des fichiers"
        translate(3, id_X) = "Erkannte Abweichung in der Gesamtgröße der Dateien"
        translate(4, id_X) = "Variación detectada en el tamaño total de los archivos"
        translate(5, id_X) = "Variação detectada no tamanho total dos arquivos"
        translate(6, id_X) = "Обнаружено изменение общего размера файлов"

        id_X = 3
        translate(0, id_X) = "No variation detected in the overall size of the files"
        translate(1, id_X) = "Nessuna variazione rilevata nella dimensione complessiva dei file"
        translate(2, id_X) = "Aucune variation détectée dans la taille globale des fichiers"
        translate(3, id_X) = "Es wurden keine Abweichungen in der Gesamtgröße der Dateien festgestellt"
        translate(4, id_X) = "No se detectó variación en el tamaño total de los archivos"
        translate(5, id_X) = "Nenhuma variação detectada no tamanho geral dos arquivos"
        translate(6, id_X) = "Изменения в общем размере файлов не обнаружены"

        id_X = 4
        translate(0, id_X) = "No change detected in the file number"
        translate(1, id_X) = "Nessuna variazione rilevata nel numero di file"
        translate(2, id_X) = "Aucune variation détectée dans le nombre de fichiers"
        translate(3, id_X) = "Es wurden keine Abweichungen bei der Anzahl der Dateien festgestellt"
        translate(4, id_X) = "No se detecta variación en el número de archivos"
        translate(5, id_X) = "Nenhuma variação detectada no número de arquivos"
        translate(6, id_X) = "Не обнаружено изменений в количестве файлов"

        Dim MONITOR_Comando_Veloce As String = ""


        ' The code is used here only to pick the localized label for the log. An unknown code logs
        ' an empty name.
        Select Case JOB_Comando_Da_Eseguire
            Case "COP" : MONITOR_Comando_Veloce = Main.RadioButton_COPIA.Text
            Case "MOV" : MONITOR_Comando_Veloce = Main.RadioButton_TAGLIA.Text
            Case "CES" : MONITOR_Comando_Veloce = Main.RadioButton_CESTINA.Text
            Case "ELI" : MONITOR_Comando_Veloce = Main.RadioButton_ELIMINA.Text
            Case "ESE" : MONITOR_Comando_Veloce = Main.RadioButton_ESEGUI.Text
        End Select

        SEZ_LOG.WRITE(translate(OPZ_Linguaggio, 0) & ": " & MONITOR_Comando_Veloce)

        ' Applica lo sniffer per capire se procedere
        If Main.CheckBox_SNIFFER.Checked Then


            SEZ_LOG.WRITE(Main.CheckBox_SNIFFER.Text & "->" & Main.CheckBox_SNIFFER.Checked.ToString)
            Dim sniff_result As Byte

            ' A result of 0 means the sniffer saw no change, and the run is skipped. Any other
            ' value runs the command.
            sniff_result = SEZ_JOB.SNIFF(False)

            ' Attua lo sniffing del JOB prima di cominciare il comando
            If sniff_result = 0 Then
                SEZ_LOG.WRITE(translate(OPZ_Linguaggio, 3))
                ' Both "no change" messages are written together, since a single result covers the
                ' count and the size.
                SEZ_LOG.WRITE(translate(OPZ_Linguaggio, 4))
            Else
                SEZ_LOG.WRITE(translate(OPZ_Linguaggio, 1))
                ' Both variation messages are written whether the count, the size or both changed.
                SEZ_LOG.WRITE(translate(OPZ_Linguaggio, 2))
                If JOB_Comando_Da_Eseguire = "ESE" Then SEZ_FILE.FILE_EXECUTE(JOB_File_Da_Eseguire) Else THE_RUNNER()
            End If
        Else
            ' Attua la solo copia anche se non vi sono stati cambiamenti, come se NON fosse attivo il comando sniffer
            SEZ_LOG.WRITE(Main.CheckBox_SNIFFER.Text & "->" & Main.CheckBox_SNIFFER.Checked.ToString)
            If JOB_Comando_Da_Eseguire = "ESE" Then SEZ_FILE.FILE_EXECUTE(JOB_File_Da_Eseguire) Else THE_RUNNER()
        End If

        STATUS_Executor_is_working = False

    End Sub

End Module
