' Localizes the captions and tooltips of three areas of the Main form into the language selected
' by OPZ_Linguaggio: the check-up group, the JOB toolbar and the file-size filter. Each of the
' three subs builds local two-dimensional string tables. The first index is the language row (0
' English, 1 Italian, 2 French, 3 German, 4 Spanish, 5 Portuguese, 6 Russian) and the second is
' the entry, and each entry is copied into a control right after it is filled. The subs share no
' state beyond reading OPZ_Linguaggio and writing to Main's controls, so they can run in any order
' and can be called again after the language changes. OPZ_Linguaggio must lie between 0 and 6,
' since any other value makes the array lookups throw IndexOutOfRangeException.
Partial Module Commons

#Region "SEZIONE CHECKUP"
    ''' <summary>
    ''' Fills the check-up texts with s1 for visible captions and s2 for tooltips, each entry
    ''' written for all seven languages before its row OPZ_Linguaggio is read back.
    ''' </summary>
    Public Sub TRADUCI_SEZ_CHECKUP()
        Dim ind As Integer
        Dim indj As Integer
        Dim s1(,) As String
        Dim s2(,) As String

        ' ReDim to (6, 5) gives 7 language rows and entry columns 0 to 5; the blocks below write
        ' columns 0 to 3, so a seventh entry would need a larger second bound or the write throws
        ' IndexOutOfRangeException.
        ReDim s1(6, 5)
        ReDim s2(6, 5)

        ' ind selects the s1 caption column and indj the s2 tooltip column; here they are mostly
        ' set to literals block by block rather than advanced.
        ind = 0
        'Check-up
        s1(0, ind) = "CHECK-UP"
        s1(1, ind) = "CHECK-UP"
        s1(2, ind) = "Vérification"
        s1(3, ind) = "Untersuchung"
        s1(4, ind) = "Chequeo"
        s1(5, ind) = "Cheque"
        s1(6, ind) = "Проверять"
        ' The caption is upper-cased after lookup, so the group title shows in capitals whatever
        ' case the table holds; with row 2, for example, "Vérification" is shown as
        ' "VÉRIFICATION", while row 0 "CHECK-UP" is unchanged.
        Main.GroupBox_CHECKUP.Text = s1(OPZ_Linguaggio, 0).ToUpper

        indj = 0
        'This section handles JOB file error checking.
        s2(0, indj) = "This section handles JOB file error checking."
        s2(1, indj) = "In questa sezione viene gestito il controllo degli errori dei file JOB."
        s2(2, indj) = "Cette section traite de la vérification des erreurs de fichier JOB."
        s2(3, indj) = "In diesem Abschnitt wird die JOB-Dateifehlerprüfung behandelt."
        s2(4, indj) = "Esta sección maneja la comprobación de errores del archivo JOB."
        s2(5, indj) = "Esta seção trata da verificação de erro do arquivo JOB."
        s2(6, indj) = "В этом разделе рассматривается проверка ошибок файла JOB."
        ' SetToolTip on the shared ToolTip_ALL component replaces any tooltip the control already
        ' had, which is what lets a second call after a language switch overwrite the old text
        ' instead of stacking it.
        Main.ToolTip_ALL.SetToolTip(Main.GroupBox_CHECKUP, s2(OPZ_Linguaggio, 0))


        ind = 1
        'Check!
        s1(0, ind) = "Check!"
        s1(1, ind) = "Controlla!"
        s1(2, ind) = "Check!"
        s1(3, ind) = "Überprüfen Sie!"
        s1(4, ind) = "Compruebe!"
        s1(5, ind) = "Confira!"
        s1(6, ind) = "Проверьте!"
        ' The column is written as the literal 1 rather than ind, which matches only because ind
        ' was just set to 1, so renumbering this entry means changing both.
        Main.Button_CHECK.Text = s1(OPZ_Linguaggio, 1)

        indj = 1
        'Start error checking.
        s2(0, indj) = "Start error checking."
        s2(1, indj) = "Avvia il controllo degli errori."
        s2(2, indj) = "Lancer la vérification d'erreur."
        s2(3, indj) = "Starten Sie die Fehlerprüfung."
        s2(4, indj) = "Inicie la comprobación de errores."
        s2(5, indj) = "Inicie a verificação de erros."
        s2(6, indj) = "Начать проверку ошибок."
        Main.ToolTip_ALL.SetToolTip(Main.Button_CHECK, s2(OPZ_Linguaggio, 1))


        ind = 2
        'Verbose check
        s1(0, ind) = "Verbose check"
        s1(1, ind) = "Controllo verboso"
        s1(2, ind) = "Vérification verbeuse"
        s1(3, ind) = "Ausführliche Prüfung"
        s1(4, ind) = "Cheque detallado"
        s1(5, ind) = "Verificação detalhada"
        s1(6, ind) = "Подробная проверка"
        Main.CheckBox_VERBOSE.Text = s1(OPZ_Linguaggio, 2)

        indj = 2
        'Check and show in-depth error messages.
        s2(0, indj) = "Check and show in-depth error messages."
        s2(1, indj) = "Effettua il controllo e mostra messaggi di errore approfonditi."
        s2(2, indj) = "Vérifier et afficher des messages d'erreur détaillés."
        s2(3, indj) = "Überprüfen Sie die ausführlichen Fehlermeldungen und zeigen Sie sie an."
        s2(4, indj) = "Verifique y muestre mensajes de error en profundidad."
        s2(5, indj) = "Verifique e mostre mensagens de erro detalhadas."
        s2(6, indj) = "Проверьте и покажите подробные сообщения об ошибках."
        Main.ToolTip_ALL.SetToolTip(Main.CheckBox_VERBOSE, s2(OPZ_Linguaggio, 2))


        ' This block advances with ind + 1 instead of a literal and yields 3 only because the
        ' previous block left ind at 2; the lookup below also uses ind, so caption and lookup stay
        ' in step if the block moves.
        ind = ind + 1
        'File list 
        s1(0, ind) = "File list"
        s1(1, ind) = "Elenco file"
        s1(2, ind) = "Liste de fichiers"
        s1(3, ind) = "Dateiliste"
        s1(4, ind) = "Lista de archivos"
        s1(5, ind) = "Lista de arquivos"
        s1(6, ind) = "Список файлов"
        Main.CheckBox_FileList.Text = s1(OPZ_Linguaggio, ind)

        indj = 3
        'Write the list of all files in the register.
        s2(0, indj) = "Write the list of all files in the register."
        s2(1, indj) = "Scrive nel registro l'elenco di tutti i files."
        s2(2, indj) = "Ecrire la liste de tous les fichiers dans le registre."
        s2(3, indj) = "Schreiben Sie die Liste aller Dateien in das Register."
        s2(4, indj) = "Escriba la lista de todos los archivos en el registro."
        s2(5, indj) = "Escreva a lista de todos os arquivos no registro."
        s2(6, indj) = "Напишите список всех файлов в реестре."
        ' The lookup uses the literal 3 while the column was filled at indj, set to 3 just above,
        ' so both must change together.
        Main.ToolTip_ALL.SetToolTip(Main.CheckBox_FileList, s2(OPZ_Linguaggio, 3))
    End Sub


#End Region

#Region "SEZIONE JOB"

    ''' <summary>
    ''' Translates the JOB toolbar with a single table, because its one tooltip goes through the
    ''' ToolTipText property of a ToolStrip item rather than through ToolTip_ALL.
    ''' </summary>
    Public Sub TRADUCI_SEZ_JOB()
        Dim ind As Integer
        Dim s1(,) As String

        ' Bounds (6, 6) give 7 language rows and exactly 7 entry columns, one per control set
        ' below, so another toolbar entry needs the second bound raised.
        ReDim s1(6, 6)

        'SEZIONE JOB -------------------------------------------------------------------------------------------------
        '--------------------------------------------------------------------------------------------------------------
        ind = 0
        'The JOB section allows you to manage the files generated by MoveBOT.
        s1(0, ind) = "The JOB section allows you to manage the files generated by MoveBOT."
        s1(1, ind) = "La sezione JOB consente di gestire i file generati da MoveBOT."
        s1(2, ind) = "La section JOB vous permet de gérer les fichiers générés par MoveBOT."
        s1(3, ind) = "Im Abschnitt JOB können Sie die von MoveBOT generierten Dateien verwalten."
        s1(4, ind) = "La sección JOB le permite administrar los archivos generados por MoveBOT."
        s1(5, ind) = "A seção JOB permite gerenciar os arquivos gerados pelo MoveBOT."
        s1(6, ind) = "Раздел JOB позволяет вам управлять файлами, сгенерированными MoveBOT."
        ' Entry 0 is the only tooltip in this sub; ToolStrip items display their own ToolTipText,
        ' which is why no ToolTip component is involved here.
        Main.ToolStripLabel_JOB.ToolTipText = s1(OPZ_Linguaggio, ind)

        ind = 1
        'Load
        s1(0, ind) = "Load"
        s1(1, ind) = "Carica"
        s1(2, ind) = "Charger"
        s1(3, ind) = "Laden"
        s1(4, ind) = "Sube"
        s1(5, ind) = "Carregar"
        s1(6, ind) = "Загрузить"
        ' Every lookup in this sub uses ind, so each block must assign ind before filling its
        ' column or it would overwrite the previous entry.
        Main.ToolStripButton_LOADj.Text = s1(OPZ_Linguaggio, ind)

        ind = 2
        'Save
        s1(0, ind) = "Save"
        s1(1, ind) = "Salva"
        s1(2, ind) = "Enregistrer"
        s1(3, ind) = "Speichern"
        s1(4, ind) = "Guardar"
        s1(5, ind) = "Salve"
        s1(6, ind) = "Сохранить"
        Main.ToolStripButton_SAVEj.Text = s1(OPZ_Linguaggio, ind)


        ind = 3
        'Load...
        s1(0, ind) = "Load..."
        s1(1, ind) = "Carica..."
        s1(2, ind) = "Charger..."
        s1(3, ind) = "Laden..."
        s1(4, ind) = "Sube..."
        s1(5, ind) = "Carregar..."
        s1(6, ind) = "Загрузить..."
        Main.ToolStripButton_OpenJobCust.Text = s1(OPZ_Linguaggio, ind)


        ind = 4
        'Save...
        s1(0, ind) = "Save..."
        s1(1, ind) = "Salva..."
        s1(2, ind) = "Enregistrer..."
        s1(3, ind) = "Speichern..."
        s1(4, ind) = "Guardar..."
        s1(5, ind) = "Salve..."
        s1(6, ind) = "Сохранить..."
        Main.ToolStripButton_SaveJobCust.Text = s1(OPZ_Linguaggio, ind)


        ind = 5
        'Default
        s1(0, ind) = "Default"
        s1(1, ind) = "Default"
        s1(2, ind) = "Par défaut"
        s1(3, ind) = "Default"
        s1(4, ind) = "Por defecto"
        s1(5, ind) = "Padrão"
        s1(6, ind) = "По умолчанию"
        Main.ToolStripButton_RESETj.Text = s1(OPZ_Linguaggio, ind)


        ind = 6
        'Look
        s1(0, ind) = "Look"
        s1(1, ind) = "Mostra"
        s1(2, ind) = "Regardez"
        s1(3, ind) = "Schauen"
        s1(4, ind) = "Mira"
        s1(5, ind) = "Olhe"
        s1(6, ind) = "Посмотрите"
        Main.ToolStripButton_Show_curr.Text = s1(OPZ_Linguaggio, ind)

    End Sub

#End Region

#Region "SEZIONE DIMENSIONI FILES"

    ''' <summary>
    ''' Translates the file-size filter, where s1 holds the group title and four radio captions at
    ''' ind 0 to 4. s2 holds tooltips at indj 0 to 7, and its last three entries describe the limit
    ''' controls and are each shared by two controls.
    ''' </summary>
    Public Sub TRADUCI_SEZ_DIM()
        Dim ind As Integer
        Dim indj As Integer
        Dim s1(,) As String
        Dim s2(,) As String

        ' Bounds (6, 11) give entry columns 0 to 11, which cover the highest indexes used here,
        ' ind = 4 in s1 and indj = 7 in s2.
        ReDim s1(6, 11)
        ReDim s2(6, 11)

        ind = 0
        'DIMENSIONS OF FILES
        s1(0, ind) = "DIMENSIONS OF FILES"
        s1(1, ind) = "DIMENSIONI DEI FILES"
        s1(2, ind) = "DIMENSIONS DES FICHIERS"
        s1(3, ind) = "ABMESSUNGEN DER DATEIEN"
        s1(4, ind) = "DIMENSIONES DE ARCHIVOS"
        s1(5, ind) = "DIMENSÕES DE ARQUIVOS"
        s1(6, ind) = "РАЗМЕРЫ ФАЙЛОВ"
        ' The title is used as stored, without upper-casing, and every language row is already
        ' written in capitals.
        Main.GroupBox_DIM_FILT.Text = s1(OPZ_Linguaggio, ind)

        indj = 0
        'In this section you manage the size of the files to be processed.
        s2(0, indj) = "In this section you manage the size of the files to be processed."
        s2(1, indj) = "In questa sezione si gestiscono le dimensioni dei files da elaborare."
        s2(2, indj) = "Dans cette section vous gérez la taille des fichiers à traiter."
        s2(3, indj) = "In diesem Bereich verwalten Sie die Größe der zu verarbeitenden Dateien."
        s2(4, indj) = "En esta sección se gestionan las dimensiones de los archivos a procesar."
        s2(5, indj) = "Nesta seção as dimensões dos arquivos a serem processados são gerenciadas."
        s2(6, indj) = "В этом разделе определяются размеры обрабатываемых файлов."
        Main.ToolTip_ALL.SetToolTip(Main.GroupBox_DIM_FILT, s2(OPZ_Linguaggio, indj))

        ' ind and indj both start at 0 and rise together in each of the four radio blocks, so they
        ' stay equal from 1 to 4. The s2 cells are written at ind but read at indj, and this
        ' reaches the same cell only while that pairing holds.
        ind = ind + 1
        'Any size.
        s1(0, ind) = "Any size."
        s1(1, ind) = "Qualsiasi dimensione."
        s1(2, ind) = "N'importe quelle taille."
        s1(3, ind) = "Beliebige Größe."
        s1(4, ind) = "Cualquier tamaño."
        s1(5, ind) = "Qualquer tamanho."
        s1(6, ind) = "Любой размер."
        Main.RadioButton_ALL_dim.Text = s1(OPZ_Linguaggio, ind)

        indj = indj + 1
        'Any size.
        s2(0, ind) = "Any size."
        s2(1, ind) = "Qualsiasi dimensione."
        s2(2, ind) = "N'importe quelle taille."
        s2(3, ind) = "Beliebige Größe."
        s2(4, ind) = "Cualquier tamaño."
        s2(5, ind) = "Qualquer tamanho."
        s2(6, ind) = "Любой размер."
        ' Each radio button's tooltip repeats its caption word for word; with indj = 1 and
        ' language row 3, "Beliebige Größe." appears both as the text and as the tooltip.
        Main.ToolTip_ALL.SetToolTip(Main.RadioButton_ALL_dim, s2(OPZ_Linguaggio, indj))


        ind = ind + 1
        'Greater than SUP.
        s1(0, ind) = "Greater than SUP."
        s1(1, ind) = "Maggiore di SUP."
        s1(2, ind) = "Supérieur à SUP."
        s1(3, ind) = "Größer als SUP."
        s1(4, ind) = "Mayor que SUP."
        s1(5, ind) = "Maior que SUP."
        s1(6, ind) = "Больше чем SUP."
        Main.RadioButton_SUP.Text = s1(OPZ_Linguaggio, ind)

        indj = indj + 1
        'Greater than SUP.
        s2(0, ind) = "Greater than SUP."
        s2(1, ind) = "Maggiore di SUP."
        s2(2, ind) = "Supérieur à SUP."
        s2(3, ind) = "Größer als SUP."
        s2(4, ind) = "Mayor que SUP."
        s2(5, ind) = "Maior que SUP."
        s2(6, ind) = "Больше чем SUP."
        Main.ToolTip_ALL.SetToolTip(Main.RadioButton_SUP, s2(OPZ_Linguaggio, indj))


        ind = ind + 1
        'Less than INF.
        s1(0, ind) = "Less than INF."
        s1(1, ind) = "Minore di INF."
        s1(2, ind) = "Moins que INF."
        s1(3, ind) = "Weniger als INF."
        s1(4, ind) = "Menos de INF."
        s1(5, ind) = "Menos que INF."
        s1(6, ind) = "Меньше чем INF."
        Main.RadioButton_INF.Text = s1(OPZ_Linguaggio, ind)

        indj = indj + 1
        'Less than INF.
        s2(0, ind) = "Less than INF."
        s2(1, ind) = "Minore di INF."
        s2(2, ind) = "Moins que INF."
        s2(3, ind) = "Weniger als INF."
        s2(4, ind) = "Menos de INF."
        s2(5, ind) = "Menos que INF."
        s2(6, ind) = "Меньше чем INF."
        Main.ToolTip_ALL.SetToolTip(Main.RadioButton_INF, s2(OPZ_Linguaggio, indj))


        ind = ind + 1
        'Between INF and SUP.
        s1(0, ind) = "Between INF and SUP."
        s1(1, ind) = "Tra INF e SUP."
        s1(2, ind) = "Entre INF et SUP."
        s1(3, ind) = "Zwischen INF und SUP."
        s1(4, ind) = "Entre INF y SUP."
        s1(5, ind) = "Entre INF e SUP."
        s1(6, ind) = "Между INF и SUP."
        Main.RadioButton_TRA.Text = s1(OPZ_Linguaggio, ind)

        indj = indj + 1
        'Between INF and SUP.
        s2(0, ind) = "Between INF and SUP."
        s2(1, ind) = "Tra INF e SUP."
        s2(2, ind) = "Entre INF et SUP."
        s2(3, ind) = "Zwischen INF und SUP."
        s2(4, ind) = "Entre INF y SUP."
        s2(5, ind) = "Entre INF e SUP."
        s2(6, ind) = "Между INF и SUP."
        Main.ToolTip_ALL.SetToolTip(Main.RadioButton_TRA, s2(OPZ_Linguaggio, indj))

        ' From here only indj advances, to 5, 6 and 7, while ind stays at 4, because these entries
        ' are tooltips with no caption in s1, so they are written and read at indj.
        indj = indj + 1
        'Sets the lower limit (INF) of the file size with a value between 0 and 1023.
        s2(0, indj) = "Sets the lower limit (INF) of the file size with a value between 0 and 1023."
        s2(1, indj) = "Imposta il limite inferiore (INF) della dimensione dei files con un valore compreso tra 0 e 1023."
        s2(2, indj) = "Définit la limite inférieure (INF) de la taille du fichier avec une valeur comprise entre 0 et 1023."
        s2(3, indj) = "Legt die Untergrenze (INF) der Dateigröße mit einem Wert zwischen 0 und 1023 fest."
        s2(4, indj) = "Establece el límite inferior (INF) del tamaño del archivo con un valor entre 0 y 1023."
        s2(5, indj) = "Define o limite inferior (INF) do tamanho do arquivo com um valor entre 0 e 1023."
        s2(6, indj) = "Устанавливает нижний предел (INF) размера файла со значением от 0 до 1023."
        ' The same tooltip text goes to both the INF label and its NumericUpDown, so hovering
        ' either shows the lower-limit description.
        Main.ToolTip_ALL.SetToolTip(Main.Label2, s2(OPZ_Linguaggio, indj))
        Main.ToolTip_ALL.SetToolTip(Main.NumericUpDown_INF, s2(OPZ_Linguaggio, indj))


        indj = indj + 1
        'Select the unit of measurement (B = Byte; KB = KiloByte; MB = MegaByte; GB = GigaByte).
        s2(0, indj) = "Select the unit of measurement (B = Byte; KB = KiloByte; MB = MegaByte; GB = GigaByte)."
        s2(1, indj) = "Seleziona l'unità di misura (B = Byte; KB = KiloByte; MB = MegaByte; GB = GigaByte)."
        s2(2, indj) = "Sélectionnez l'unité de mesure (B = Byte; KB = KiloByte; MB = MegaByte; GB = GigaByte)."
        s2(3, indj) = "Wählen Sie die Maßeinheit aus (B = Byte; KB = KiloByte; MB = MegaByte; GB = GigaByte)."
        s2(4, indj) = "Seleccione la unidad de medida (B = Byte; KB = KiloByte; MB = MegaByte; GB = GigaByte)."
        s2(5, indj) = "Selecione a unidade de medida (B = Byte; KB = KiloByte; MB = MegaByte; GB = GigaByte)."
        s2(6, indj) = "Выберите единицу измерения (B = байт; KB = килобайт; MB = мегабайт; GB = гигабайт)."
        ' The unit description at indj = 6 is assigned to both unit combo boxes, one for INF and
        ' one for SUP, so one translation serves both.
        Main.ToolTip_ALL.SetToolTip(Main.ComboBox_INF, s2(OPZ_Linguaggio, indj))
        Main.ToolTip_ALL.SetToolTip(Main.ComboBox_SUP, s2(OPZ_Linguaggio, indj))


        indj = indj + 1
        'Sets the upper limit (SUP) of the file size with a value between 0 and 1023.
        s2(0, indj) = "Sets the upper limit (SUP) of the file size with a value between 0 and 1023."
        s2(1, indj) = "Imposta il limite superiore (SUP) della dimensione dei files con un valore compreso tra 0 e 1023."
        s2(2, indj) = "Définit la limite supérieure (SUP) de la taille du fichier avec une valeur comprise entre 0 et 1023."
        s2(3, indj) = "Legt die Obergrenze (SUP) der Dateigröße mit einem Wert zwischen 0 und 1023 fest."
        s2(4, indj) = "Establece el límite superior (SUP) del tamaño del archivo con un valor entre 0 y 1023."
        s2(5, indj) = "Define o limite superior (SUP) do tamanho do arquivo com um valor entre 0 e 1023."
        s2(6, indj) = "Устанавливает верхний предел (SUP) размера файла со значением от 0 до 1023."
        ' The last entry, indj = 7, mirrors the INF pair for the upper limit: Label3 and
        ' NumericUpDown_SUP both receive it.
        Main.ToolTip_ALL.SetToolTip(Main.Label3, s2(OPZ_Linguaggio, indj))
        Main.ToolTip_ALL.SetToolTip(Main.NumericUpDown_SUP, s2(OPZ_Linguaggio, indj))


    End Sub


#End Region

End Module
