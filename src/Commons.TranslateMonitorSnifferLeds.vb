' Localizes three sections of the Main form: the status monitor, the sniffer controls and the LED
' panel. Each method fills local tables of captions and tooltips for seven languages, then applies
' only the language column selected by the shared OPZ_Linguaggio. The methods do not depend on
' each other and keep no state between calls. Because each one sets texts directly on Main
' controls and on the shared ToolTip_ALL, calling it again after OPZ_Linguaggio changes rewrites
' that section in place. The LED method also reads MaxMBLog at call time, so it must be rerun for
' a changed limit to show.
Partial Module Commons
    ''' <summary>
    ''' Sets the captions of the monitor group box and its labels, plus tooltips for the group box
    ''' and seven Label_Mon_* controls. Captions and tooltips mostly go to different controls: for
    ''' example, the "Next start:" caption goes to Label4, while its tooltip goes to
    ''' Label_Mon_Next_Start. Uses LISTA entries 0 to 10 and TOOL entries 0 to 6.
    ''' </summary>
    Public Sub TRADUCI_SEZ_STATUS()
        Dim INDICE As Integer = 0
        Dim INDICE_2 As Integer = 0
        ' The first index is the language, judging by the strings: 0 English, 1 Italian, 2 French,
        ' 3 German, 4 Spanish, 5 Portuguese, 6 Russian. The second index is the entry. Bounds 6
        ' and 11 give 7 by 12 slots.
        Dim LISTA(6, 11) As String
        ' Tooltips are written at column INDICE but read back at column INDICE_2. In this method
        ' both counters start at 0 and advance together for each tooltip entry, so they are equal
        ' at every SetToolTip call.
        Dim TOOL(6, 11) As String
        '==============================
        '============= STATUS
        '==============================
        INDICE = 0
        LISTA(0, INDICE) = "MONITOR"
        LISTA(1, INDICE) = "MONITOR"
        LISTA(2, INDICE) = "MONITOR"
        LISTA(3, INDICE) = "MONITOR"
        LISTA(4, INDICE) = "MONITOR"
        LISTA(5, INDICE) = "MONITOR"
        LISTA(6, INDICE) = "КОНТРОЛЯ"
        ' OPZ_Linguaggio must be 0 to 6. Any other value throws IndexOutOfRangeException here, at
        ' the first lookup, before any control has been changed.
        Main.GroupBox_Status_MONITOR.Text = LISTA(OPZ_Linguaggio, INDICE)
        INDICE_2 = 0
        ' All seven languages are stored even though only one is read. Adding a language means
        ' raising the first bound in every Dim of this module and filling that row at every entry;
        ' an unfilled slot stays Nothing.
        TOOL(0, INDICE) = "In this section the main parameters of the program are monitored."
        TOOL(1, INDICE) = "In questa sezione vengono monitorati i principali parametri del programma."
        TOOL(2, INDICE) = "Dans cette section, les principaux paramètres du programme sont surveillés."
        TOOL(3, INDICE) = "In diesem Abschnitt werden die wichtigsten Parameter des Programms überwacht."
        TOOL(4, INDICE) = "En esta sección se monitorean los parámetros principales del programa."
        TOOL(5, INDICE) = "Nesta seção, os principais parâmetros do programa são monitorados."
        TOOL(6, INDICE) = "В этом разделе отслеживаются основные параметры программы."
        ' ToolTip_ALL.SetToolTip replaces any earlier tooltip for the same control, so repeated
        ' calls after a language switch do not pile up texts.
        Main.ToolTip_ALL.SetToolTip(Main.GroupBox_Status_MONITOR, TOOL(OPZ_Linguaggio, INDICE_2))
        INDICE += 1
        LISTA(0, INDICE) = "Next start:"
        LISTA(1, INDICE) = "Prossimo avvio:"
        LISTA(2, INDICE) = "Prochain départ:"
        LISTA(3, INDICE) = "Nächsten Start:"
        LISTA(4, INDICE) = "Siguiente inicio:"
        LISTA(5, INDICE) = "Arranque seguinte:"
        LISTA(6, INDICE) = "Следующий запуск:"
        ' The caption goes to Label4, but the tooltip set below is attached to a different
        ' control, Label_Mon_Next_Start, and not to this caption label.
        Main.Label4.Text = LISTA(OPZ_Linguaggio, INDICE)
        ' INDICE_2 is incremented just before INDICE at each step, so both are 1 when the tooltip
        ' below is set.
        INDICE_2 += 1
        TOOL(0, INDICE) = "Time remaining for the next start."
        TOOL(1, INDICE) = "Tempo rimanente per il prossimo avvio."
        TOOL(2, INDICE) = "Temps restant pour le prochain départ."
        TOOL(3, INDICE) = "Verbleibende Zeit für den nächsten Start."
        TOOL(4, INDICE) = "Tiempo restante para el próximo inicio."
        TOOL(5, INDICE) = "Tempo restante para a próxima partida."
        TOOL(6, INDICE) = "Время, оставшееся до следующего старта."
        Main.ToolTip_ALL.SetToolTip(Main.Label_Mon_Next_Start, TOOL(OPZ_Linguaggio, INDICE_2))
        INDICE += 1
        LISTA(0, INDICE) = "Elapsed time:"
        LISTA(1, INDICE) = "Tempo trascorso:"
        LISTA(2, INDICE) = "Temps écoulé:"
        LISTA(3, INDICE) = "Abgelaufene Zeit:"
        LISTA(4, INDICE) = "Tiempo transcurrido:"
        LISTA(5, INDICE) = "Tempo decorrido:"
        LISTA(6, INDICE) = "Прошедшее время:"
        Main.Label6.Text = LISTA(OPZ_Linguaggio, INDICE)
        INDICE_2 += 1
        TOOL(0, INDICE) = "Time elapsed since the start of operations."
        TOOL(1, INDICE) = "Tempo trascorso dall'avvio delle operazioni."
        TOOL(2, INDICE) = "Temps écoulé depuis le début des opérations."
        TOOL(3, INDICE) = "Verstrichene Zeit seit Inbetriebnahme."
        TOOL(4, INDICE) = "Tiempo transcurrido desde el inicio de las operaciones."
        TOOL(5, INDICE) = "Tempo decorrido desde o início das operações."
        TOOL(6, INDICE) = "Время, прошедшее с начала операций."
        Main.ToolTip_ALL.SetToolTip(Main.Label_Mon_Time_Passed, TOOL(OPZ_Linguaggio, INDICE_2))
        INDICE += 1
        LISTA(0, INDICE) = "Files processed:"
        LISTA(1, INDICE) = "File elaborati:"
        LISTA(2, INDICE) = "Fichiers traités:"
        LISTA(3, INDICE) = "Dateien verarbeitet:"
        LISTA(4, INDICE) = "Archivos procesados:"
        LISTA(5, INDICE) = "Arquivos processados:"
        LISTA(6, INDICE) = "Обработано файлов:"
        Main.Label10.Text = LISTA(OPZ_Linguaggio, INDICE)
        INDICE_2 += 1
        TOOL(0, INDICE) = "Number of files currently processed."
        TOOL(1, INDICE) = "Numero di file attualmente elaborati."
        TOOL(2, INDICE) = "Nombre de fichiers en cours de traitement."
        TOOL(3, INDICE) = "Anzahl der aktuell verarbeiteten Dateien."
        TOOL(4, INDICE) = "Número de archivos procesados actualmente."
        TOOL(5, INDICE) = "Número de arquivos processados no momento."
        TOOL(6, INDICE) = "Количество файлов, обрабатываемых в данный момент."
        ' Example: at this entry INDICE and INDICE_2 are both 3, so TOOL(OPZ_Linguaggio, 3) is
        ' exactly the row just filled. With OPZ_Linguaggio = 1, the tooltip is the Italian string.
        Main.ToolTip_ALL.SetToolTip(Main.Label_Mon_Num_File, TOOL(OPZ_Linguaggio, INDICE_2))
        INDICE += 1
        LISTA(0, INDICE) = "Data processed:"
        LISTA(1, INDICE) = "Dati elaborati:"
        LISTA(2, INDICE) = "Données traitées:"
        LISTA(3, INDICE) = "Daten verarbeitet:"
        LISTA(4, INDICE) = "Datos procesados:"
        LISTA(5, INDICE) = "Dados processados:"
        LISTA(6, INDICE) = "Данные обработаны:"
        Main.Label13.Text = LISTA(OPZ_Linguaggio, INDICE)
        INDICE_2 += 1
        TOOL(0, INDICE) = "Quantity of processed bytes."
        TOOL(1, INDICE) = "Quantità di Byte elaborati."
        TOOL(2, INDICE) = "Quantité d'octets traités."
        TOOL(3, INDICE) = "Anzahl der verarbeiteten Bytes."
        TOOL(4, INDICE) = "Cantidad de bytes procesados."
        TOOL(5, INDICE) = "Quantidade de bytes processados."
        TOOL(6, INDICE) = "Количество обработанных байтов."
        Main.ToolTip_ALL.SetToolTip(Main.Label_Mon_Dim_File, TOOL(OPZ_Linguaggio, INDICE_2))
        INDICE += 1
        LISTA(0, INDICE) = "Speed:"
        LISTA(1, INDICE) = "Velocità:"
        LISTA(2, INDICE) = "Vitesse:"
        LISTA(3, INDICE) = "Geschwindigkeit:"
        LISTA(4, INDICE) = "Velocidad:"
        LISTA(5, INDICE) = "Velocidade:"
        LISTA(6, INDICE) = "Скорость:"
        Main.Label15.Text = LISTA(OPZ_Linguaggio, INDICE)
        INDICE_2 += 1
        TOOL(0, INDICE) = "File processing speed. (Depends on the hardware)."
        TOOL(1, INDICE) = "Velocità di elaborazione dei files. (Dipende dall'hardware)."
        TOOL(2, INDICE) = "La vitesse de traitement du fichier. (Dépend du matériel)."
        TOOL(3, INDICE) = "Geschwindigkeit der Dateiverarbeitung. (Kommt auf die Hardware an)."
        TOOL(4, INDICE) = "Velocidad de procesamiento de archivos. (Depende del hardware)."
        TOOL(5, INDICE) = "Velocidade de processamento de arquivos. (Depende do hardware)."
        TOOL(6, INDICE) = "Скорость обработки файлов. (Зависит от аппаратного обеспечения)."
        Main.ToolTip_ALL.SetToolTip(Main.Label_Mon_Speed, TOOL(OPZ_Linguaggio, INDICE_2))
        INDICE += 1
        LISTA(0, INDICE) = "Cycle number:"
        LISTA(1, INDICE) = "Ciclo numero:"
        LISTA(2, INDICE) = "Cycle numéro:"
        LISTA(3, INDICE) = "Zyklus nummer:"
        LISTA(4, INDICE) = "Ciclo número:"
        LISTA(5, INDICE) = "Número do ciclo:"
        LISTA(6, INDICE) = "Цикл №:"
        ' The cycle caption goes to Label_MON_Ciclo, while its tooltip goes to Label_Mon_Cycle.
        ' This is the last entry with a tooltip: both counters stop at 6.
        Main.Label_MON_Ciclo.Text = LISTA(OPZ_Linguaggio, INDICE)
        INDICE_2 += 1
        TOOL(0, INDICE) = "Number of times the command was executed."
        TOOL(1, INDICE) = "Numero di volte in cui è stato eseguito il comando."
        TOOL(2, INDICE) = "Nombre de fois que la commande a été exécutée."
        TOOL(3, INDICE) = "Häufigkeit, mit der der Befehl ausgeführt wurde."
        TOOL(4, INDICE) = "Número de veces que se ejecutó el comando."
        TOOL(5, INDICE) = "Número de vezes que o comando foi executado."
        TOOL(6, INDICE) = "Количество раз выполнения команды."
        Main.ToolTip_ALL.SetToolTip(Main.Label_Mon_Cycle, TOOL(OPZ_Linguaggio, INDICE_2))
        INDICE += 1
        ' Entries 7 to 10 are captions only. INDICE_2 is not advanced from here on and no TOOL
        ' slot is filled.
        LISTA(0, INDICE) = "Partial steps:"
        LISTA(1, INDICE) = "Avanzamento parziale:"
        LISTA(2, INDICE) = "Étapes partielles:"
        LISTA(3, INDICE) = "Teilschritte:"
        LISTA(4, INDICE) = "Pasos parciales:"
        LISTA(5, INDICE) = "Etapas parciais:"
        LISTA(6, INDICE) = "Частичные меры:"
        Main.Label16.Text = LISTA(OPZ_Linguaggio, INDICE)
        INDICE += 1
        LISTA(0, INDICE) = "Overall progress:"
        LISTA(1, INDICE) = "Avanzamento totale:"
        LISTA(2, INDICE) = "Avancement global:"
        LISTA(3, INDICE) = "Gesamtfortschritte:"
        LISTA(4, INDICE) = "Progreso general:"
        LISTA(5, INDICE) = "Progresso global:"
        LISTA(6, INDICE) = "Общий прогресс:"
        Main.Label17.Text = LISTA(OPZ_Linguaggio, INDICE)
        INDICE += 1
        LISTA(0, INDICE) = "Average"
        LISTA(1, INDICE) = "Media"
        LISTA(2, INDICE) = "Moyenne"
        LISTA(3, INDICE) = "Durchschnitt"
        LISTA(4, INDICE) = "Promedio"
        LISTA(5, INDICE) = "Média"
        LISTA(6, INDICE) = "СМИ"
        Main.Label33.Text = LISTA(OPZ_Linguaggio, INDICE)
        INDICE += 1
        ' Entry 10 is the last one used, so slot 11 is free. A further entry fits once; after that
        ' the second bound must grow in this method's Dim lines.
        LISTA(0, INDICE) = "File size:"
        LISTA(1, INDICE) = "Dimensione:"
        LISTA(2, INDICE) = "Taille du fichier:"
        LISTA(3, INDICE) = "Dateigröße:"
        LISTA(4, INDICE) = "Tamaño del archivo:"
        LISTA(5, INDICE) = "Tamanho do arquivo:"
        LISTA(6, INDICE) = "Размер файла:"
        Main.Label12.Text = LISTA(OPZ_Linguaggio, INDICE)
    End Sub

    ''' <summary>
    ''' Localizes the sniffer group box, the sniffer check box and two captions. Tooltips are set
    ''' only on the group box and the check box, so LISTA entries 0 to 3 and TOOL entries 0 to 1 are
    ''' used.
    ''' </summary>
    Public Sub TRADUCI_SEZ_SNIFFER()
        Dim INDICE As Integer = 0
        Dim INDICE_2 As Integer = 0
        ' Same language-by-entry layout as in the status method. Most of the 12 slots stay unused
        ' here.
        Dim LISTA(6, 11) As String
        Dim TOOL(6, 11) As String
        '==============================
        '============= SNIFFER-BOT
        '==============================
        INDICE = 0
        LISTA(0, INDICE) = "SNIFF-BOT"
        LISTA(1, INDICE) = "SNIFF-BOT"
        LISTA(2, INDICE) = "SNIFF-BOT"
        LISTA(3, INDICE) = "SNIFF-BOT"
        LISTA(4, INDICE) = "SNIFF-BOT"
        LISTA(5, INDICE) = "SNIFF-BOT"
        ' Only the Russian row differs; the other six languages share the same group title.
        LISTA(6, INDICE) = "СНИФФ-BOT"
        Main.GroupBox_SNIFF.Text = LISTA(OPZ_Linguaggio, INDICE)
        INDICE_2 = 0
        TOOL(0, INDICE) = "In this section the SNIFF-CONTROL is managed."
        TOOL(1, INDICE) = "In questa sezione viene gestito lo SNIFF-CONTROLL."
        TOOL(2, INDICE) = "Dans cette section, le SNIFF-CONTROL est géré."
        TOOL(3, INDICE) = "In diesem Bereich wird die SNIFF-CONTROL verwaltet."
        TOOL(4, INDICE) = "En esta sección se gestiona el SNIFF-CONTROL."
        TOOL(5, INDICE) = "Nesta seção, o SNIFF-CONTROL é gerenciado."
        TOOL(6, INDICE) = "В этом разделе осуществляется управление SNIFF-CONTROL."
        ' As in the status method, both counters are 0 here, so the row written at INDICE is the
        ' one read at INDICE_2.
        Main.ToolTip_ALL.SetToolTip(Main.GroupBox_SNIFF, TOOL(OPZ_Linguaggio, INDICE_2))
        INDICE += 1
        LISTA(0, INDICE) = "Sniffer mode"
        LISTA(1, INDICE) = "Modo Sniffer"
        LISTA(2, INDICE) = "Mode Sniffer"
        LISTA(3, INDICE) = "Sniffer-Modus"
        LISTA(4, INDICE) = "Modo Sniffer"
        LISTA(5, INDICE) = "Modo Sniffer"
        LISTA(6, INDICE) = "Режим Sniffer"
        Main.CheckBox_SNIFFER.Text = LISTA(OPZ_Linguaggio, INDICE)
        INDICE_2 += 1
        ' These strings only describe to the user when the command runs. This method does not read
        ' or change CheckBox_SNIFFER's checked state.
        TOOL(0, INDICE) = "The command is executed only if the number of files or their size changes."
        TOOL(1, INDICE) = "Il comando viene eseguito soltanto se cambia il numero di files o la loro dimensione."
        TOOL(2, INDICE) = "La commande est exécutée uniquement si le nombre de fichiers ou leur taille change."
        TOOL(3, INDICE) = "Der Befehl wird nur ausgeführt, wenn sich die Anzahl der Dateien oder deren Größe ändert."
        TOOL(4, INDICE) = "El comando se ejecuta solo si cambia el número de archivos o su tamaño."
        TOOL(5, INDICE) = "O comando é executado apenas se o número de arquivos ou seu tamanho mudar."
        TOOL(6, INDICE) = "Команда выполняется только в случае изменения количества файлов или их размера."
        Main.ToolTip_ALL.SetToolTip(Main.CheckBox_SNIFFER, TOOL(OPZ_Linguaggio, INDICE_2))
        INDICE += 1
        ' Label1 and Label29 get captions only. INDICE_2 stays at 1 for the rest of the method.
        LISTA(0, INDICE) = "Current survey:"
        LISTA(1, INDICE) = "Rilevazione attuale:"
        LISTA(2, INDICE) = "Enquête en cours:"
        LISTA(3, INDICE) = "Aktuelle Umfrage:"
        LISTA(4, INDICE) = "Encuesta actual:"
        LISTA(5, INDICE) = "Pesquisa atual:"
        LISTA(6, INDICE) = "Текущий опрос:"
        Main.Label1.Text = LISTA(OPZ_Linguaggio, INDICE)
        INDICE += 1
        LISTA(0, INDICE) = "Previous detection:"
        LISTA(1, INDICE) = "Rilevazione precedente:"
        LISTA(2, INDICE) = "Détection précédente:"
        LISTA(3, INDICE) = "Vorherige Erkennung:"
        LISTA(4, INDICE) = "Detección previa:"
        LISTA(5, INDICE) = "Detecção anterior:"
        LISTA(6, INDICE) = "Предыдущее обнаружение:"
        Main.Label29.Text = LISTA(OPZ_Linguaggio, INDICE)
    End Sub

    ''' <summary>
    ''' Localizes the LED panel: the group title, five timer and error captions, one sniffer
    ''' caption, and tooltips for the group box and three LED labels. The two counters drift apart
    ''' near the end. INDICE reaches 7 while INDICE_2 reaches 8, so the last two tooltip rows are
    ''' written and read through INDICE_2 alone.
    ''' </summary>
    Public Sub TRADUCI_SEZ_LED()
        Dim INDICE As Integer = 0
        Dim INDICE_2 As Integer = 0
        Dim LISTA(6, 11) As String
        Dim TOOL(6, 11) As String
        '==============================
        '============= LED
        '==============================
        INDICE = 0
        LISTA(0, INDICE) = "LED panel"
        LISTA(1, INDICE) = "Pannello LED"
        LISTA(2, INDICE) = "Panneau LED"
        LISTA(3, INDICE) = "LED-Panel"
        LISTA(4, INDICE) = "Panel LED"
        LISTA(5, INDICE) = "Painel de LED"
        LISTA(6, INDICE) = "Светодиодная панель"
        ' ToUpper uses the current culture, so the title is shown capitalized. For example, "LED
        ' panel" is displayed as "LED PANEL" whatever the table holds.
        Main.GroupBox_LED.Text = LISTA(OPZ_Linguaggio, INDICE).ToUpper
        INDICE_2 = 0
        TOOL(0, INDICE) = "Monitoring of timers and some state variables."
        TOOL(1, INDICE) = "Monitoraggio dei temporizzatori e di alcune variabili di stato."
        TOOL(2, INDICE) = "Surveillance des timers et de certaines variables d'état."
        TOOL(3, INDICE) = "Überwachung von Timern und einigen Zustandsvariablen."
        TOOL(4, INDICE) = "Monitoreo de temporizadores y algunas variables de estado."
        TOOL(5, INDICE) = "Monitoramento de temporizadores e algumas variáveis de estado."
        TOOL(6, INDICE) = "Мониторинг таймеров и некоторых переменных состояния."
        Main.ToolTip_ALL.SetToolTip(Main.GroupBox_LED, TOOL(OPZ_Linguaggio, INDICE_2))
        ' Entry 1 has no caption; LISTA(*, 1) is never filled. The slot only carries the tooltip
        ' for Label_LED_Error, and INDICE_2 is raised alongside INDICE to 1 to match it.
        INDICE += 1
        INDICE_2 += 1
        TOOL(0, INDICE) = "If the light flashes, it is advisable to make a verbose check-up."
        TOOL(1, INDICE) = "Se la spia lampeggia, si consiglia di effettuare un check-up verboso."
        TOOL(2, INDICE) = "Si le voyant clignote, il est conseillé de faire un bilan détaillé."
        TOOL(3, INDICE) = "Wenn das Licht blinkt, ist es ratsam, einen ausführlichen Check durchzuführen."
        TOOL(4, INDICE) = "Si la luz parpadea, es recomendable hacer un chequeo detallado."
        TOOL(5, INDICE) = "Se a luz piscar, é aconselhável fazer um check-up detalhado."
        TOOL(6, INDICE) = "Если индикатор мигает, рекомендуется провести подробный осмотр."
        Main.ToolTip_ALL.SetToolTip(Main.Label_LED_Error, TOOL(OPZ_Linguaggio, INDICE_2))
        INDICE += 1
        LISTA(0, INDICE) = "Monitor"
        LISTA(1, INDICE) = "Monitor"
        LISTA(2, INDICE) = "Monitor"
        LISTA(3, INDICE) = "Monitor"
        LISTA(4, INDICE) = "Monitor"
        LISTA(5, INDICE) = "Monitor"
        LISTA(6, INDICE) = "Монитор"
        Main.Label_Timer_Status.Text = LISTA(OPZ_Linguaggio, INDICE)
        ' Entries 2 to 5 are captions only, but INDICE_2 is still raised with INDICE. This keeps
        ' both counters at 6 when the log tooltip is reached.
        INDICE_2 += 1
        INDICE += 1
        LISTA(0, INDICE) = "Speed"
        LISTA(1, INDICE) = "Velocità"
        LISTA(2, INDICE) = "Vitesse"
        LISTA(3, INDICE) = "Geschwindigkeit"
        LISTA(4, INDICE) = "Velocidad"
        LISTA(5, INDICE) = "Velocidade"
        LISTA(6, INDICE) = "Скорость"
        Main.Label_Timer_Speed.Text = LISTA(OPZ_Linguaggio, INDICE)
        INDICE_2 += 1
        INDICE += 1
        LISTA(0, INDICE) = "Stopwatch"
        LISTA(1, INDICE) = "Cronometro"
        LISTA(2, INDICE) = "Chronomètre"
        LISTA(3, INDICE) = "Stoppuhr"
        LISTA(4, INDICE) = "Cronómetro"
        LISTA(5, INDICE) = "Cronômetro"
        LISTA(6, INDICE) = "Секундомер"
        Main.Label_Timer_Stopwatch.Text = LISTA(OPZ_Linguaggio, INDICE)
        INDICE_2 += 1
        INDICE += 1
        LISTA(0, INDICE) = "Counter"
        LISTA(1, INDICE) = "Contatore"
        LISTA(2, INDICE) = "Compteur"
        LISTA(3, INDICE) = "Zähler"
        LISTA(4, INDICE) = "Mostrador"
        LISTA(5, INDICE) = "Balcão"
        LISTA(6, INDICE) = "Счетчик"
        ' Label_Timer_Counter is the last of the four timer captions. After it, INDICE is 5 and
        ' INDICE_2 is 5.
        Main.Label_Timer_Counter.Text = LISTA(OPZ_Linguaggio, INDICE)
        INDICE_2 += 1
        INDICE += 1
        LISTA(0, INDICE) = "Error"
        LISTA(1, INDICE) = "Errori"
        LISTA(2, INDICE) = "Erreur"
        LISTA(3, INDICE) = "Fehler"
        LISTA(4, INDICE) = "Error"
        LISTA(5, INDICE) = "Error"
        LISTA(6, INDICE) = "Ошибка"
        ' Label_LED_Error takes its caption from entry 6 here, while its tooltip came from entry 1
        ' above.
        Main.Label_LED_Error.Text = LISTA(OPZ_Linguaggio, INDICE)
        INDICE_2 += 1
        ' From here on, TOOL is written and read with INDICE_2, which is 6 at this point. The
        ' strings are built at call time from BYTE_Converter(MaxMBLog, 0), so the tooltip keeps
        ' the limit in force at the last call.
        TOOL(0, INDICE_2) = "It is advisable to delete the LOG file if it is larger than " & BYTE_Converter(MaxMBLog, 0) & "."
        TOOL(1, INDICE_2) = "Si consiglia di cancellare il file LOG, se è grande più di " & BYTE_Converter(MaxMBLog, 0) & "."
        TOOL(2, INDICE_2) = "Il est conseillé de supprimer le fichier LOG s'il dépasse " & BYTE_Converter(MaxMBLog, 0) & "."
        TOOL(3, INDICE_2) = "Es wird empfohlen, die LOG-Datei zu löschen, wenn sie größer als " & BYTE_Converter(MaxMBLog, 0) & " ist."
        TOOL(4, INDICE_2) = "Es aconsejable eliminar el archivo LOG si tiene más de " & BYTE_Converter(MaxMBLog, 0) & "."
        TOOL(5, INDICE_2) = "É recomendável excluir o arquivo LOG se ele for maior que " & BYTE_Converter(MaxMBLog, 0) & "."
        TOOL(6, INDICE_2) = "Желательно удалить файл LOG, если он больше " & BYTE_Converter(MaxMBLog, 0) & "."
        ' The tooltip goes to Label_LED_Log; this method never sets that label's caption.
        Main.ToolTip_ALL.SetToolTip(Main.Label_LED_Log, TOOL(OPZ_Linguaggio, INDICE_2))
        ' INDICE_2 is raised here to 7 and again below to 8, while INDICE only reaches 7. So the
        ' sniffer caption uses LISTA slot 7, the sniffer tooltip uses TOOL slot 8, and TOOL slot 7
        ' stays empty.
        INDICE_2 += 1
        INDICE += 1
        LISTA(0, INDICE) = "Sniffer status"
        LISTA(1, INDICE) = "Sniffer status"
        LISTA(2, INDICE) = "Sniffer status"
        LISTA(3, INDICE) = "Sniffer status"
        LISTA(4, INDICE) = "Sniffer status"
        LISTA(5, INDICE) = "Sniffer status"
        LISTA(6, INDICE) = "Статус сниффера"
        ' Only the Russian row differs; the other languages reuse the English caption.
        Main.Label_LED_SNIFF.Text = LISTA(OPZ_Linguaggio, INDICE)
        INDICE_2 += 1
        ' The colour legend is text only. This method does not set Label_LED_SNIFF's colour.
        TOOL(0, INDICE_2) = "Blue: variation detected; Yellow: no change; Gray: off."
        TOOL(1, INDICE_2) = "Blu: variazione rilevata; Giallo: nessuna variazione; Grigio: spento."
        TOOL(2, INDICE_2) = "Bleu: variation détectée; Jaune: pas de changement; Gray: off."
        TOOL(3, INDICE_2) = "Blau: Abweichung erkannt; Gelb: keine Veränderung; Grau: aus."
        TOOL(4, INDICE_2) = "Azul: variación detectada; Amarillo: sin cambios; Gray: apagado."
        TOOL(5, INDICE_2) = "Azul: variação detectada; Amarelo: sem alteração; Cinza: desligado."
        TOOL(6, INDICE_2) = "Синий: обнаружены изменения; Желтый: без изменений; Серый: выкл."
        ' Reading at INDICE_2 = 8 matches the write just above. Using INDICE here would select the
        ' empty TOOL slot 7 instead.
        Main.ToolTip_ALL.SetToolTip(Main.Label_LED_SNIFF, TOOL(OPZ_Linguaggio, INDICE_2))
    End Sub

End Module
