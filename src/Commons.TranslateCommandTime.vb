' Sets the visible text and tooltips of the command and time sections of the Main form in the
' language selected by OPZ_Linguaggio, and builds the localized name of the current command. Each
' routine fills a two-dimensional String array whose first index is the language row (0 English, 1
' Italian, 2 French, 3 German, 4 Spanish, 5 Portuguese, 6 Russian) and whose second index is the
' entry. It then reads the chosen row's cell into a control straight away. OPZ_Linguaggio must
' hold a value from 0 to 6 before any routine runs, and running a routine again after it changes
' re-labels the same controls. ESPLICITAZIONE_COMANDO_ATTUALE turns the JOB_Comando_Da_Eseguire
' code into the same command labels that the command section shows on its radio buttons.
Partial Module Commons

    ''' <summary>
    ''' Traduce la casella comando
    ''' </summary>
    Public Sub TRADUCI_SEZ_COMANDI()
        ' item_conta selects the column of the label table and descr_conta the column of the
        ' tooltip table. Both start at zero and are advanced together in every block, so they hold
        ' the same value at each assignment below.
        Dim item_conta As Integer = 0
        Dim descr_conta As Integer = 0
        ' Bounds (6, 15) give 7 language rows and 16 entry columns. This routine fills columns 0
        ' to 12, so up to three more entries fit. A column past 15 would throw
        ' IndexOutOfRangeException on the first write.
        Dim item(6, 15) As String 'Definizione vettore stringhe di 2 dimensioni
        ' Same shape as item, so a label and its tooltip share a column number.
        Dim desc(6, 15) As String 'Definizione vettore stringhe di 2 dimensioni

        '-----------------------------------
        'CASELLA COMANDI
        item_conta = 0
        ' Column 0 holds the group box title. Each row from 0 to 6 is the same text in one
        ' language, in the row order that every block of this module follows.
        item(0, item_conta) = "Command to execute"
        item(1, item_conta) = "Comando da eseguire"
        item(2, item_conta) = "Commande à exécuter"
        item(3, item_conta) = "Befehl zum Ausführen"
        item(4, item_conta) = "Comando a ejecutar"
        item(5, item_conta) = "Comando para executar"
        item(6, item_conta) = "Команда для запуска"
        ' Only this title is upper-cased at run time, so row 0 shows as "COMMAND TO EXECUTE".
        ' ToUpper follows the current culture. An OPZ_Linguaggio outside 0 to 6 makes this first
        ' read throw IndexOutOfRangeException before any control has been changed.
        Main.GroupBox_COMMAND.Text = item(OPZ_Linguaggio, item_conta).ToUpper()

        descr_conta = 0
        desc(0, descr_conta) = "In this section you can set the command to execute."
        desc(1, descr_conta) = "In questa sezione puoi impostare il comando da eseguire."
        desc(2, descr_conta) = "Dans cette section, vous pouvez définir la commande à exécuter."
        desc(3, descr_conta) = "In diesem Abschnitt können Sie den auszuführenden Befehl festlegen."
        desc(4, descr_conta) = "En esta sección puede configurar el comando para ejecutar."
        desc(5, descr_conta) = "Nesta seção, você pode definir o comando a ser executado."
        desc(6, descr_conta) = "В этом разделе вы можете установить команду для выполнения."
        ' The tooltip is registered on the shared ToolTip_ALL component against the group box.
        ' Calling SetToolTip again for the same control replaces the earlier text, so re-running
        ' the routine does not pile up tooltips.
        Main.ToolTip_ALL.SetToolTip(Main.GroupBox_COMMAND, desc(OPZ_Linguaggio, descr_conta))
        '-----------------------------------
        'CASELLA COMANDI: OPZIONE COPIA
        item_conta = item_conta + 1
        item(0, item_conta) = "Copy"
        item(1, item_conta) = "Copiare"
        item(2, item_conta) = "Copier"
        item(3, item_conta) = "Kopieren"
        item(4, item_conta) = "Copiar"
        item(5, item_conta) = "Copiar"
        item(6, item_conta) = "Копировать"
        ' The five radio button labels in columns 1 to 5 must stay word for word the same as
        ' columns 0 to 4 in ESPLICITAZIONE_COMANDO_ATTUALE. Otherwise the name reported for the
        ' current command differs from the option the user clicked.
        Main.RadioButton_COPIA.Text = item(OPZ_Linguaggio, item_conta)

        descr_conta = descr_conta + 1
        ' These rows are filled through item_conta but read below through descr_conta. That works
        ' because both counters equal 1 here. A block that advanced only one of them would make
        ' the tooltip read a different column from the one just filled.
        desc(0, item_conta) = "Copy files."
        desc(1, item_conta) = "Copia i file."
        desc(2, item_conta) = "Copier les fichiers."
        desc(3, item_conta) = "Dateien kopieren."
        desc(4, item_conta) = "Copiar archivos."
        desc(5, item_conta) = "Copie arquivos."
        desc(6, item_conta) = "Скопируйте файлы."
        Main.ToolTip_ALL.SetToolTip(Main.RadioButton_COPIA, desc(OPZ_Linguaggio, descr_conta))
        '-----------------------------------
        'CASELLA COMANDI: OPZIONE TAGLIA
        item_conta = item_conta + 1
        item(0, item_conta) = "Cut"
        item(1, item_conta) = "Tagliare"
        item(2, item_conta) = "Couper"
        item(3, item_conta) = "Dateien bewegen"
        item(4, item_conta) = "Mover"
        item(5, item_conta) = "Mover"
        item(6, item_conta) = "Вырезать"
        ' Column 2 is the move option, which ESPLICITAZIONE_COMANDO_ATTUALE returns for the code
        ' "MOV".
        Main.RadioButton_TAGLIA.Text = item(OPZ_Linguaggio, item_conta)

        descr_conta = descr_conta + 1
        desc(0, item_conta) = "Move files."
        desc(1, item_conta) = "Sposta i file."
        desc(2, item_conta) = "Déplacer des fichiers."
        desc(3, item_conta) = "Dateien verschieben."
        desc(4, item_conta) = "Mover archivos."
        desc(5, item_conta) = "Mover arquivos."
        desc(6, item_conta) = "Переместить файлы."
        ' descr_conta and item_conta are both 2 here, so the tooltip is the "Move files." row just
        ' written.
        Main.ToolTip_ALL.SetToolTip(Main.RadioButton_TAGLIA, desc(OPZ_Linguaggio, descr_conta))
        '-----------------------------------
        'CASELLA COMANDI: OPZIONE CESTINA
        item_conta = item_conta + 1
        item(0, item_conta) = "Trashing"
        item(1, item_conta) = "Cestinare"
        item(2, item_conta) = "Trashing"
        item(3, item_conta) = "Wegwerfen Dateien"
        item(4, item_conta) = "Trashing"
        item(5, item_conta) = "Trashing"
        item(6, item_conta) = "Корзиной"
        ' Rows 0, 2, 4 and 5 all hold "Trashing", so English, French, Spanish and Portuguese users
        ' see the same English label. This column matches the code "CES".
        Main.RadioButton_CESTINA.Text = item(OPZ_Linguaggio, item_conta)

        descr_conta = descr_conta + 1
        desc(0, item_conta) = "Move the files to the trash."
        desc(1, item_conta) = "Sposta i files nel cestino."
        desc(2, item_conta) = "Déplacez les fichiers dans la corbeille."
        desc(3, item_conta) = "Verschieben Sie die Dateien in den Papierkorb."
        desc(4, item_conta) = "Mueve los archivos a la papelera"
        desc(5, item_conta) = "Mova os arquivos para a lixeira."
        desc(6, item_conta) = "Переместите файлы в корзину."
        ' Both counters are 3, the column filled just above.
        Main.ToolTip_ALL.SetToolTip(Main.RadioButton_CESTINA, desc(OPZ_Linguaggio, descr_conta))
        '-----------------------------------
        'CASELLA COMANDI: OPZIONE ELIMINA
        item_conta = item_conta + 1
        item(0, item_conta) = "Delete"
        item(1, item_conta) = "Eliminare"
        item(2, item_conta) = "Supprimer"
        item(3, item_conta) = "Löschen Dateien"
        item(4, item_conta) = "Eliminar"
        item(5, item_conta) = "Excluir"
        item(6, item_conta) = "Удалить"
        ' Column 4 matches the code "ELI" and column 3 of the other table.
        Main.RadioButton_ELIMINA.Text = item(OPZ_Linguaggio, item_conta)

        descr_conta = descr_conta + 1
        desc(0, item_conta) = "Permanently delete the files."
        desc(1, item_conta) = "Elimina definitivamente i file."
        desc(2, item_conta) = "Supprimer définitivement les fichiers."
        desc(3, item_conta) = "Löschen Sie die Dateien dauerhaft."
        desc(4, item_conta) = "Eliminar permanentemente los archivos."
        desc(5, item_conta) = "Exclua permanentemente os arquivos."
        desc(6, item_conta) = "Удалить файлы навсегда."
        Main.ToolTip_ALL.SetToolTip(Main.RadioButton_ELIMINA, desc(OPZ_Linguaggio, descr_conta))
        '-----------------------------------
        'CASELLA COMANDI: OPZIONE ESEGUI
        item_conta = item_conta + 1
        item(0, item_conta) = "Execute"
        item(1, item_conta) = "Eseguire"
        item(2, item_conta) = "Exécuter"
        item(3, item_conta) = "Führen"
        item(4, item_conta) = "Ejecutar"
        item(5, item_conta) = "Execute"
        item(6, item_conta) = "Выполнение"
        ' Column 5 matches the code "ESE". Every command label sits one column further right here
        ' than in ESPLICITAZIONE_COMANDO_ATTUALE, because column 0 here is the group box title.
        Main.RadioButton_ESEGUI.Text = item(OPZ_Linguaggio, item_conta)

        descr_conta = descr_conta + 1
        desc(0, item_conta) = "If possible, run or open a file with any extension."
        desc(1, item_conta) = "Se possibile, esegue o apre un file con qualsiasi estensione."
        desc(2, item_conta) = "Si possible, exécutez ou ouvrez un fichier avec n'importe quelle extension."
        desc(3, item_conta) = "Führen Sie nach Möglichkeit eine Datei mit einer beliebigen Erweiterung aus oder öffnen Sie sie."
        desc(4, item_conta) = "Si es posible, ejecute o abra un archivo con cualquier extensión."
        desc(5, item_conta) = "Se possível, execute ou abra um arquivo com qualquer extensão."
        desc(6, item_conta) = "Если возможно, запустите или откройте файл с любым расширением. Желательно провести предварительный тест."
        Main.ToolTip_ALL.SetToolTip(Main.RadioButton_ESEGUI, desc(OPZ_Linguaggio, descr_conta))
        '-----------------------------------
        'CASELLA COMANDI: BOTTONE SELEZIONE FILE
        item_conta = item_conta + 1
        item(0, item_conta) = "Set"
        item(1, item_conta) = "Imposta"
        item(2, item_conta) = "Set"
        item(3, item_conta) = "Set"
        item(4, item_conta) = "Set"
        item(5, item_conta) = "Definir"
        item(6, item_conta) = "Set"
        ' From column 6 to 9 the entries label ToolStrip buttons. A ToolStripButton is not a
        ' Control, so its tooltip goes into its own ToolTipText property rather than through
        ' ToolTip_ALL.
        Main.ToolStripButton_LOAD.Text = item(OPZ_Linguaggio, item_conta)

        descr_conta = descr_conta + 1
        ' From here desc is written at descr_conta directly. That is equivalent, since item_conta
        ' is also 6.
        desc(0, descr_conta) = "Set the file to run or open with the default program."
        desc(1, descr_conta) = "Imposta il file da eseguire o da aprire con il programma predefinito."
        desc(2, descr_conta) = "Définissez le fichier à exécuter ou à ouvrir avec le programme par défaut."
        desc(3, descr_conta) = "Legen Sie fest, dass die Datei ausgeführt oder mit dem Standardprogramm geöffnet werden soll."
        desc(4, descr_conta) = "Configure el archivo para que se ejecute o abra con el programa predeterminado."
        desc(5, descr_conta) = "Defina o arquivo para executar ou abrir com o programa padrão."
        desc(6, descr_conta) = "Установите файл для запуска или открытия с помощью программы по умолчанию."
        Main.ToolStripButton_LOAD.ToolTipText = desc(OPZ_Linguaggio, descr_conta)
        '-----------------------------------
        'CASELLA COMANDI: BOTTONE ESECUZIONE FILE
        item_conta = item_conta + 1
        item(0, item_conta) = "Start"
        item(1, item_conta) = "Avvia"
        item(2, item_conta) = "Démarrer"
        item(3, item_conta) = "Starten"
        item(4, item_conta) = "Comenzar"
        item(5, item_conta) = "Comece"
        item(6, item_conta) = "Старт"
        ' Column 7 is the start button, labelled and given a tooltip the same way as the set
        ' button.
        Main.ToolStripButton_TRY.Text = item(OPZ_Linguaggio, item_conta)

        descr_conta = descr_conta + 1
        desc(0, descr_conta) = "Start the program or open the file."
        desc(1, descr_conta) = "Avvia il programma o apre il file."
        desc(2, descr_conta) = "Démarrez le programme ou ouvrez le fichier."
        desc(3, descr_conta) = "Starten Sie das Programm oder öffnen Sie die Datei."
        desc(4, descr_conta) = "Inicie el programa o abra el archivo."
        desc(5, descr_conta) = "Inicie o programa ou abra o arquivo."
        desc(6, descr_conta) = "Запустите программу или откройте файл."
        ' ToolTipText is replaced on each call, like SetToolTip, so repeated translation leaves
        ' one text.
        Main.ToolStripButton_TRY.ToolTipText = desc(OPZ_Linguaggio, descr_conta)
        '-----------------------------------
        'CASELLA COMANDI: BOTTONE VISUALIZZA PERCORSO
        item_conta = item_conta + 1
        item(0, item_conta) = "Path"
        item(1, item_conta) = "Percorso"
        item(2, item_conta) = "Chemin"
        item(3, item_conta) = "Pfad"
        item(4, item_conta) = "Path"
        item(5, item_conta) = "Path"
        item(6, item_conta) = "Путь"
        ' Rows 4 and 5 keep the English "Path", so Spanish and Portuguese users see it
        ' untranslated.
        Main.ToolStripButton_SHOW.Text = item(OPZ_Linguaggio, item_conta)

        descr_conta = descr_conta + 1
        desc(0, descr_conta) = "Open the file path."
        desc(1, descr_conta) = "Apri il percorso file."
        desc(2, descr_conta) = "Ouvrez le chemin du fichier."
        desc(3, descr_conta) = "Öffnen Sie den Dateipfad."
        desc(4, descr_conta) = "Abre la ruta del archivo."
        desc(5, descr_conta) = "Abra o caminho do arquivo."
        desc(6, descr_conta) = "Откройте путь к файлу."
        Main.ToolStripButton_SHOW.ToolTipText = desc(OPZ_Linguaggio, descr_conta)
        '-----------------------------------
        'CASELLA COMANDI: RESET A NOTEPAD.EXE
        item_conta = item_conta + 1
        item(0, item_conta) = "Default"
        item(1, item_conta) = "Default"
        item(2, item_conta) = "Par défaut"
        item(3, item_conta) = "Default"
        item(4, item_conta) = "Por defecto"
        item(5, item_conta) = "Padrão"
        item(6, item_conta) = "По умолчанию"
        ' Rows 0, 1 and 3 all show "Default", so English, Italian and German share one label.
        Main.ToolStripButton_RESET.Text = item(OPZ_Linguaggio, item_conta)

        descr_conta = descr_conta + 1
        desc(0, descr_conta) = "Set Notepad.exe."
        desc(1, descr_conta) = "Imposta Notepad.exe."
        desc(2, descr_conta) = "Définir Notepad.exe."
        desc(3, descr_conta) = "Legen Sie Notepad.exe fest."
        desc(4, descr_conta) = "Definir Notepad.exe."
        desc(5, descr_conta) = "Definir Notepad.exe."
        desc(6, descr_conta) = "Установить Notepad.exe."
        ' Column 9 is the last ToolStrip entry; the entries after it are ordinary controls again.
        Main.ToolStripButton_RESET.ToolTipText = desc(OPZ_Linguaggio, descr_conta)
        '-----------------------------------
        'CASELLA COMANDI: OPZIONE COMANDO ISTANTANEO
        item_conta = item_conta + 1
        item(0, item_conta) = "Instant command"
        item(1, item_conta) = "Comando istantaneo"
        item(2, item_conta) = "Commande instantanée"
        item(3, item_conta) = "Sofortiger Befehl"
        item(4, item_conta) = "Comando instantáneo"
        item(5, item_conta) = "Comando instantâneo"
        item(6, item_conta) = "Немедленная команда"
        ' CheckBox controls are Controls, so the tooltip returns to ToolTip_ALL for columns 10 and
        ' 11.
        Main.CheckBox_Instant_Command.Text = item(OPZ_Linguaggio, item_conta)

        descr_conta = descr_conta + 1
        ' Filled at item_conta and read at descr_conta, which are both 10 here.
        desc(0, item_conta) = "The command is executed without waiting for the time to expire."
        desc(1, item_conta) = "Il comando viene eseguito senza attendere lo scadere del tempo."
        desc(2, item_conta) = "La commande est exécutée sans attendre l'expiration du délai."
        desc(3, item_conta) = "Der Befehl wird ausgeführt, ohne auf den Ablauf der Zeit zu warten."
        desc(4, item_conta) = "El comando se ejecuta sin esperar a que expire el tiempo."
        desc(5, item_conta) = "O comando é executado sem aguardar o tempo expirar."
        desc(6, item_conta) = "Команда выполняется без ожидания истечения времени."
        Main.ToolTip_ALL.SetToolTip(Main.CheckBox_Instant_Command, desc(OPZ_Linguaggio, descr_conta))
        '-----------------------------------
        'CASELLA COMANDI: OPZIONE OVERWRITE
        item_conta = item_conta + 1
        item(0, item_conta) = "Overwrite file"
        item(1, item_conta) = "Sovrascrivi i file"
        item(2, item_conta) = "Ecraser le fichier"
        item(3, item_conta) = "Überschreiben von Dateien"
        item(4, item_conta) = "Archivo de sobrescritura"
        item(5, item_conta) = "Arquivo de substituição"
        item(6, item_conta) = "Переписать файл"
        ' Column 11 labels the overwrite check box. Its tooltip is written at descr_conta, which
        ' is also 11.
        Main.CheckBox_OVERWRITE.Text = item(OPZ_Linguaggio, item_conta)

        descr_conta = descr_conta + 1
        desc(0, descr_conta) = "If activated, the destination file will be replaced with the source."
        desc(1, descr_conta) = "Se attivo, i file di destinazione saranno sostituiti con quelli di origine."
        desc(2, descr_conta) = "Si activé, le fichier de destination sera remplacé par la source."
        desc(3, descr_conta) = "Wenn aktiviert, wird die Zieldatei durch die Quelldatei ersetzt."
        desc(4, descr_conta) = "Si se activa, el archivo de destino será reemplazada por la fuente."
        desc(5, descr_conta) = "Se ativado, o arquivo de destino será substituído com a fonte."
        desc(6, descr_conta) = "Если эта функция включена, файл назначения будет заменен на источник."
        Main.ToolTip_ALL.SetToolTip(Main.CheckBox_OVERWRITE, desc(OPZ_Linguaggio, descr_conta))
        '-----------------------------------
        'CASELLA COMANDI: PERCORSO FILE DA ESEGUIRE O DA APRIRE
        descr_conta = descr_conta + 1
        ' Label_EXE gets only a tooltip and no text, so no item row is written for column 12.
        ' item_conta is still advanced so that it stays equal to descr_conta, both 12, for any
        ' entry added after this one.
        item_conta = item_conta + 1
        desc(0, descr_conta) = "Full path to the file. (Right button to view)."
        desc(1, descr_conta) = "Percorso completo del file. (Tasto destro per visualizzare)."
        desc(2, descr_conta) = "Chemin complet du fichier. (Bouton droit pour voir)."
        desc(3, descr_conta) = "Vollständiger Pfad zur Datei. (Rechte Taste zur Ansicht)."
        desc(4, descr_conta) = "Ruta completa al archivo. (Botón derecho para ver)."
        desc(5, descr_conta) = "Caminho completo para o arquivo. (Botão direito para visualizar)."
        desc(6, descr_conta) = "Полный путь к файлу. (Правая кнопка для просмотра)."
        ' Column 12 is the last one used, so columns 13 to 15 of both arrays stay Nothing.
        Main.ToolTip_ALL.SetToolTip(Main.Label_EXE, desc(OPZ_Linguaggio, descr_conta))

    End Sub

    ''' <summary>
    ''' Metodo semplice per convertire il primo carattere di una stringa in una maiuscola
    ''' </summary>
    ''' <param name="input">Stringa da modificare</param>
    ''' <returns></returns>
    Function FirstCharToUpper(ByVal input As String) As String

        ' Both Nothing and "" are rejected with ArgumentException, so callers must pass at least
        ' one character. Without this check, the First() call below would fail with a different
        ' exception type.
        If String.IsNullOrEmpty(input) Then
            Throw New ArgumentException("Stringa nulla o vuota")
        End If
        ' First() and Skip(1) treat the string as a sequence of Char through LINQ. Only the first
        ' character is upper-cased, using the current culture, and the remaining characters are
        ' joined back unchanged. So "copy files" becomes "Copy files", and "eXECUTE" becomes
        ' "EXECUTE".
        Return input.First().ToString().ToUpper() + String.Join("", input.Skip(1))

    End Function

    ''' <summary>
    ''' Restituisce una stringa con il nome completo dell'ultimo comando impostato dall'utente
    ''' </summary>
    ''' <returns></returns>
    Function ESPLICITAZIONE_COMANDO_ATTUALE() As String
        ' The counter is used only while filling columns. The Select Case below reads fixed column
        ' numbers, so the filling order must stay Copy, Cut, Trashing, Delete, Execute.
        Dim item_conta As Integer = 0
        ' Bounds (6, 5) give 7 language rows and 6 columns. Columns 0 to 4 are filled, and column
        ' 5 stays Nothing and is never read by any Case.
        Dim item(6, 5) As String    'Lingua impostata; comando

        '-----------------------------------
        'CASELLA COMANDI
        item_conta = 0 'Item corrente
        ' Copy starts at column 0 here, one column left of the same label in TRADUCI_SEZ_COMANDI,
        ' where column 0 is the group box title.
        item(0, item_conta) = "Copy"
        item(1, item_conta) = "Copiare"
        item(2, item_conta) = "Copier"
        item(3, item_conta) = "Kopieren"
        item(4, item_conta) = "Copiar"
        item(5, item_conta) = "Copiar"
        item(6, item_conta) = "Копировать"
        item_conta = item_conta + 1 'Item successivo
        item(0, item_conta) = "Cut"
        item(1, item_conta) = "Tagliare"
        item(2, item_conta) = "Couper"
        item(3, item_conta) = "Dateien bewegen"
        item(4, item_conta) = "Mover"
        item(5, item_conta) = "Mover"
        item(6, item_conta) = "Вырезать"
        item_conta = item_conta + 1 'Item successivo
        ' Rows 0, 2, 4 and 5 hold the English word here too, so the reported name matches the
        ' radio button text in those languages.
        item(0, item_conta) = "Trashing"
        item(1, item_conta) = "Cestinare"
        item(2, item_conta) = "Trashing"
        item(3, item_conta) = "Wegwerfen Dateien"
        item(4, item_conta) = "Trashing"
        item(5, item_conta) = "Trashing"
        item(6, item_conta) = "Корзиной"
        item_conta = item_conta + 1 'Item successivo
        item(0, item_conta) = "Delete"
        item(1, item_conta) = "Eliminare"
        item(2, item_conta) = "Supprimer"
        item(3, item_conta) = "Löschen Dateien"
        item(4, item_conta) = "Eliminar"
        item(5, item_conta) = "Excluir"
        item(6, item_conta) = "Удалить"
        item_conta = item_conta + 1 'Item successivo
        ' This column is the last one filled; the row comments give the language order shared by
        ' every table in this module.
        item(0, item_conta) = "Execute" 'Lingua inglese
        item(1, item_conta) = "Eseguire" 'Lingua italiana
        item(2, item_conta) = "Exécuter" 'Lingua francese
        item(3, item_conta) = "Führen" 'Lingua tedesca
        item(4, item_conta) = "Ejecutar" 'Lingua spagnola
        item(5, item_conta) = "Execute" 'Lingua portoghese
        item(6, item_conta) = "Выполнение" 'Lingua russa

        ' The three-letter code picks the column: COP 0, MOV 1, CES 2, ELI 3, ESE 4. With
        ' OPZ_Linguaggio = 1 and code "CES", the result is "Cestinare"; with OPZ_Linguaggio = 3
        ' and "MOV", it is "Dateien bewegen".
        Select Case JOB_Comando_Da_Eseguire
            Case "COP"
                Return item(OPZ_Linguaggio, 0)
            Case "MOV"
                Return item(OPZ_Linguaggio, 1)
            Case "CES"
                Return item(OPZ_Linguaggio, 2)
            Case "ELI"
                Return item(OPZ_Linguaggio, 3)
            Case "ESE"
                Return item(OPZ_Linguaggio, 4)
            ' Any other code, including an empty or unset one, returns the Copy label rather than
            ' Nothing or an error. So the caller gets text for every code whenever OPZ_Linguaggio
            ' is in 0 to 6.
            Case Else
                Return item(OPZ_Linguaggio, 0)
        End Select

    End Function

    ''' <summary>
    ''' Traduce la sezione con le caselle del tempo
    ''' </summary>
    Public Sub TRADUCI_SEZ_TIME()
        ' Both counters advance together as in the command section, so desc can be written and
        ' read at descr_conta alone.
        Dim item_conta As Integer = 0
        Dim descr_conta As Integer = 0
        ' Bounds (6, 11) give 7 language rows and 12 columns. This routine fills columns 0 to 9,
        ' leaving 10 and 11 free.
        Dim item(6, 11) As String 'Definizione vettore stringhe di 2 dimensioni
        Dim desc(6, 11) As String 'Definizione vettore stringhe di 2 dimensioni

        '-----------------------------------
        'CASELLA TEMPO
        item_conta = 0
        item(0, item_conta) = "TIME MANAGEMENT"
        item(1, item_conta) = "GESTIONE TEMPO"
        item(2, item_conta) = "GESTION DU TEMPS"
        item(3, item_conta) = "ZEITMANAGEMENT"
        item(4, item_conta) = "GESTIÓN DEL TIEMPO"
        item(5, item_conta) = "GERENCIAMENTO DE TEMPO"
        item(6, item_conta) = "УПРАВЛЕНИЕ ВРЕМЕНИ"
        ' Unlike the command section title, this title is stored already in capitals and assigned
        ' without ToUpper. Changing a row here therefore changes the displayed case directly.
        Main.GroupBox_TIME.Text = item(OPZ_Linguaggio, item_conta)

        descr_conta = 0
        desc(0, descr_conta) = "In this section you can manage durations, dates and times."
        desc(1, descr_conta) = "In questa sezione puoi gestire le durate, le date e gli orari."
        desc(2, descr_conta) = "Dans cette section, vous pouvez gérer les durées, les dates et les heures."
        desc(3, descr_conta) = "In diesem Bereich können Sie Dauer, Datum und Uhrzeit verwalten."
        desc(4, descr_conta) = "En esta sección puede administrar duraciones, fechas y horas."
        desc(5, descr_conta) = "Nesta seção, você pode gerenciar durações, datas e horas."
        desc(6, descr_conta) = "В этом разделе вы можете управлять продолжительностью, датой и временем."
        Main.ToolTip_ALL.SetToolTip(Main.GroupBox_TIME, desc(OPZ_Linguaggio, descr_conta))

        '-----------------------------------
        'CASELLA TEMPO: OPZIONE ASSOLUTO DATA MODE
        item_conta = item_conta + 1
        item(0, item_conta) = "Date and time mode."
        item(1, item_conta) = "Modalità data e ora."
        item(2, item_conta) = "Mode date et heure."
        item(3, item_conta) = "Datums- und Uhrzeitmodus."
        item(4, item_conta) = "Modo de fecha y hora."
        item(5, item_conta) = "Data e hora."
        item(6, item_conta) = "Режим даты и времени."
        ' Column 1 labels the date-and-time radio button. Its tooltip text comes from desc column
        ' 1.
        Main.RadioButton_DMODE.Text = item(OPZ_Linguaggio, item_conta)

        descr_conta = descr_conta + 1
        desc(0, descr_conta) = "Set the day and time to execute the command."
        desc(1, descr_conta) = "Impostare il giorno e l'ora in cui eseguire il comando."
        desc(2, descr_conta) = "Définissez le jour et l'heure d'exécution de la commande."
        desc(3, descr_conta) = "Stellen Sie den Tag und die Uhrzeit für die Ausführung des Befehls ein."
        desc(4, descr_conta) = "Establezca el día y la hora para ejecutar el comando."
        desc(5, descr_conta) = "Defina o dia e a hora para executar o comando."
        desc(6, descr_conta) = "Установите день и время выполнения команды."
        Main.ToolTip_ALL.SetToolTip(Main.RadioButton_DMODE, desc(OPZ_Linguaggio, descr_conta))

        '-----------------------------------
        'CASELLA TEMPO: OPZIONE ELAPSED MODE
        item_conta = item_conta + 1
        item(0, item_conta) = "Cyclic timer mode."
        item(1, item_conta) = "Modalità timer ciclico."
        item(2, item_conta) = "Mode minuterie cyclique."
        item(3, item_conta) = "Zyklischer Timer-Modus."
        item(4, item_conta) = "Modo temporizador cíclico."
        item(5, item_conta) = "Modo temporizador cíclico."
        item(6, item_conta) = "Циклический режим таймера."
        ' Column 2 labels the cyclic timer radio button, the alternative to the date-and-time mode
        ' above.
        Main.RadioButton_TMODE.Text = item(OPZ_Linguaggio, item_conta)

        descr_conta = descr_conta + 1
        desc(0, descr_conta) = "Set the amount of time to repeat the command."
        desc(1, descr_conta) = "Impostare la quantità di tempo entro cui ripetere il comando."
        desc(2, descr_conta) = "Définissez le délai de répétition de la commande."
        desc(3, descr_conta) = "Legen Sie fest, wie lange der Befehl wiederholt werden soll."
        desc(4, descr_conta) = "Establezca la cantidad de tiempo para repetir el comando."
        desc(5, descr_conta) = "Defina a quantidade de tempo para repetir o comando."
        desc(6, descr_conta) = "Установите количество времени, чтобы повторить команду."
        Main.ToolTip_ALL.SetToolTip(Main.RadioButton_TMODE, desc(OPZ_Linguaggio, descr_conta))

        '-----------------------------------
        'CASELLA TEMPO: ON DATE, AT:
        item_conta = item_conta + 1
        item(0, item_conta) = "On this date, at:"
        item(1, item_conta) = "In questa data, alle ore:"
        item(2, item_conta) = "A cette date, à:"
        item(3, item_conta) = "An diesem Tag um:"
        item(4, item_conta) = "En esta fecha, a las:"
        item(5, item_conta) = "Nesta data, às:"
        item(6, item_conta) = "В эту дату, в:"
        ' Column 3 labels the radio button for a single date and time.
        Main.Data_RadioButton.Text = item(OPZ_Linguaggio, item_conta)

        descr_conta = descr_conta + 1
        desc(0, descr_conta) = "The command will be executed on the date and time set."
        desc(1, descr_conta) = "Il comando verrà eseguito nella data e all'ora impostate."
        desc(2, descr_conta) = "La commande sera exécutée à la date et à l'heure définies."
        desc(3, descr_conta) = "Der Befehl wird am eingestellten Datum und zur eingestellten Uhrzeit ausgeführt."
        desc(4, descr_conta) = "El comando se ejecutará en la fecha y hora establecidas."
        desc(5, descr_conta) = "O comando será executado na data e hora definidas."
        desc(6, descr_conta) = "Команда будет выполнена в установленные дату и время."
        Main.ToolTip_ALL.SetToolTip(Main.Data_RadioButton, desc(OPZ_Linguaggio, descr_conta))

        '-----------------------------------
        'CASELLA TEMPO: EVERY DAY AT:
        item_conta = item_conta + 1
        item(0, item_conta) = "Every day at:"
        item(1, item_conta) = "Tutti i gioni alle ore:"
        item(2, item_conta) = "Tous les jours à:"
        item(3, item_conta) = "Jeden Tag um:"
        item(4, item_conta) = "Todos los días a las:"
        item(5, item_conta) = "Todos os dias às:"
        item(6, item_conta) = "Каждый день в:"
        ' Column 4 labels the radio button that repeats at the same time each day.
        Main.All_Days_RadioButton.Text = item(OPZ_Linguaggio, item_conta)

        descr_conta = descr_conta + 1
        desc(0, descr_conta) = "The command will be executed every day at the set time."
        desc(1, descr_conta) = "Il comando verrà eseguito tutti i giorni all'ora impostata."
        desc(2, descr_conta) = "La commande sera exécutée tous les jours à l'heure définie."
        desc(3, descr_conta) = "Der Befehl wird jeden Tag zur eingestellten Zeit ausgeführt."
        desc(4, descr_conta) = "El comando se ejecutará todos los días a la hora establecida."
        desc(5, descr_conta) = "O comando será executado todos os dias no horário definido."
        desc(6, descr_conta) = "Команда будет выполняться каждый день в установленное время."
        Main.ToolTip_ALL.SetToolTip(Main.All_Days_RadioButton, desc(OPZ_Linguaggio, descr_conta))

        '-----------------------------------
        'CASELLA TEMPO: MINUTI
        item_conta = item_conta + 1
        item(0, item_conta) = "Minutes:"
        item(1, item_conta) = "Minuti:"
        item(2, item_conta) = "Minutes:"
        item(3, item_conta) = "Minuten:"
        item(4, item_conta) = "Minutos:"
        item(5, item_conta) = "Minutos:"
        item(6, item_conta) = "Минут."
        ' Columns 5 to 7 label the minutes, hours and days radio buttons. The labels keep their
        ' trailing colon.
        Main.MM_RadioButton.Text = item(OPZ_Linguaggio, item_conta)

        descr_conta = descr_conta + 1
        ' The tooltip rows repeat the label rows word for word. They are kept in desc so the
        ' tooltip can drop the colon without changing the label.
        desc(0, descr_conta) = "Minutes:"
        desc(1, descr_conta) = "Minuti:"
        desc(2, descr_conta) = "Minutes:"
        desc(3, descr_conta) = "Minuten:"
        desc(4, descr_conta) = "Minutos:"
        desc(5, descr_conta) = "Minutos:"
        desc(6, descr_conta) = "Минут."
        ' TrimEnd removes only trailing colons, so the row 0 tooltip reads "Minutes". Row 6 ends
        ' with a period, so that row's tooltip is shown with its period kept.
        Main.ToolTip_ALL.SetToolTip(Main.MM_RadioButton, desc(OPZ_Linguaggio, descr_conta).TrimEnd(":"c))

        '-----------------------------------
        'CASELLA TEMPO: ORE
        item_conta = item_conta + 1
        item(0, item_conta) = "Hours:"
        item(1, item_conta) = "Ore:"
        item(2, item_conta) = "Heures:"
        item(3, item_conta) = "Stunden:"
        item(4, item_conta) = "Horas:"
        item(5, item_conta) = "Horas:"
        item(6, item_conta) = "Часа:"
        Main.HH_RadioButton.Text = item(OPZ_Linguaggio, item_conta)

        descr_conta = descr_conta + 1
        desc(0, descr_conta) = "Hours:"
        desc(1, descr_conta) = "Ore:"
        desc(2, descr_conta) = "Heures:"
        desc(3, descr_conta) = "Stunden:"
        desc(4, descr_conta) = "Horas:"
        desc(5, descr_conta) = "Horas:"
        desc(6, descr_conta) = "Часа:"
        ' Same trimming: "Stunden:" becomes "Stunden" and "Часа:" becomes "Часа".
        Main.ToolTip_ALL.SetToolTip(Main.HH_RadioButton, desc(OPZ_Linguaggio, descr_conta).TrimEnd(":"c))

        '-----------------------------------
        'CASELLA TEMPO: GIORNI
        item_conta = item_conta + 1
        item(0, item_conta) = "Days:"
        item(1, item_conta) = "Giorni:"
        item(2, item_conta) = "Jours:"
        item(3, item_conta) = "Tage:"
        item(4, item_conta) = "Días:"
        item(5, item_conta) = "Dias:"
        item(6, item_conta) = "Дней:"
        Main.GG_RadioButton.Text = item(OPZ_Linguaggio, item_conta)

        descr_conta = descr_conta + 1
        desc(0, descr_conta) = "Days:"
        desc(1, descr_conta) = "Giorni:"
        desc(2, descr_conta) = "Jours:"
        desc(3, descr_conta) = "Tage:"
        desc(4, descr_conta) = "Días:"
        desc(5, descr_conta) = "Dias:"
        desc(6, descr_conta) = "Дней:"
        ' Same trimming for days: "Giorni:" becomes "Giorni".
        Main.ToolTip_ALL.SetToolTip(Main.GG_RadioButton, desc(OPZ_Linguaggio, descr_conta).TrimEnd(":"c))

        '-----------------------------------
        'CASELLA TEMPO: LABEL 11 CONVERTITORE DI TEMPO
        descr_conta = descr_conta + 1
        ' Label11 gets only a tooltip, yet item_conta is still advanced so that both counters stay
        ' at 8.
        item_conta = item_conta + 1
        desc(0, descr_conta) = "Time converter (D:HH:MM:SS)."
        desc(1, descr_conta) = "Convertitore di tempo (D:HH:MM:SS)."
        desc(2, descr_conta) = "Convertisseur de temps (D:HH:MM:SS)."
        desc(3, descr_conta) = "Zeitumrechner (D:HH:MM:SS)."
        desc(4, descr_conta) = "Convertidor de tiempo DD:HH:MM:SS)."
        desc(5, descr_conta) = "Conversor de tempo (D:HH:MM:SS)."
        desc(6, descr_conta) = "Конвертер времени (D:HH:MM:SS)."
        ' The D:HH:MM:SS in the tooltip text is plain text, passed unchanged in every row.
        Main.ToolTip_ALL.SetToolTip(Main.Label11, desc(OPZ_Linguaggio, descr_conta))

        '-----------------------------------
        'CASELLA TEMPO: MIN 1 MINUTO MAX 10950
        descr_conta = descr_conta + 1
        ' Both counters become 9, the last column this routine uses.
        item_conta = item_conta + 1
        ' The limits appear only in this tooltip text; this routine sets no Minimum or Maximum on
        ' NumericUpDown_TEMPO. 10950 days is 30 × 365, which the text rounds to about 30 years.
        desc(0, descr_conta) = "Min. 1 minute Max. 10950 days (~ 30 years)."
        desc(1, descr_conta) = "Min. 1 minuto Max. 10950 giorni (~30 anni)."
        desc(2, descr_conta) = "Min. 1 minute Max. 10950 jours (~ 30 ans)."
        desc(3, descr_conta) = "Min. 1 Minute Max. 10950 Tage (~ 30 Jahre)."
        desc(4, descr_conta) = "Mín. 1 minuto Máx. 10950 días (~ 30 años)."
        desc(5, descr_conta) = "Min. 1 minuto Max. 10950 dias (~ 30 anos)."
        desc(6, descr_conta) = "Мин. 1 мин. Макс. 10950 дней (~ 30 лет)."
        ' The tooltip is attached to the numeric input itself, so it shows when the user points at
        ' the value being limited.
        Main.ToolTip_ALL.SetToolTip(Main.NumericUpDown_TEMPO, desc(OPZ_Linguaggio, descr_conta))

    End Sub


End Module
