' Holds the program's shared state and a few helpers: fixed file paths beside the executable,
' extension lists by category, option flags, job settings, and monitor and status values that
' other modules read and write directly. The helpers pick a language code from the current
' culture, add or remove the program in the current user's Run key, run a full reset, read the
' machine UUID through WMI, and show the license window. Localized text sits in two-dimensional
' arrays whose first index is the language code 0–6, the same code IngAC_AUTO_LNG returns and
' OPZ_Linguaggio stores. FULL_RESET deletes the license file before restarting, so the next
' SHOW_LICENCE finds no file and asks for acceptance again.
Imports System.Globalization
Imports Microsoft.Win32

Partial Module Commons

    ''' <summary>
    ''' Every path below except the desktop one is the program's own directory joined with a fixed
    ''' file name, so moving the executable moves all of them together.
    ''' </summary>
    Public CODEXPATHFILE As String = My.Application.Info.DirectoryPath + "\activator.dap"
    Public Lic_Path As String = My.Application.Info.DirectoryPath + "\mvbt.lic"
    Public Log_Path As String = My.Application.Info.DirectoryPath + "\mvbt.log"
    Public ListFile_Path As String = My.Application.Info.DirectoryPath + "\list_file.txt"
    Public Est_Pers_Path As String = My.Application.Info.DirectoryPath + "\ep_movebot.cfg"
    Public OPZ_Path As String = My.Application.Info.DirectoryPath + "\mvbt.opz"
    Public Default_Path_JOB As String = My.Application.Info.DirectoryPath + "\default.mjfd"
    Public User_Path_JOB As String = My.Application.Info.DirectoryPath + "\User_Path"
    ''' <summary>
    ''' Unlike the paths above, this comes from the current user's desktop folder, not from the
    ''' program directory.
    ''' </summary>
    Public Default_DBrowser_Path As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)

    Public Global_Rows_Counter As Long = 0

    ''' <summary>
    ''' Marks placed before log lines: SHOW_LICENCE writes CHAR_Falso when the license file is
    ''' missing and CHAR_Vero once it exists.
    ''' </summary>
    Public Const CHAR_Vero As Char = "✔"c
    Public Const CHAR_Falso As Char = "✘"c

    Public Const MaxNLLog As Integer = 4096
    ''' <summary>
    ''' 8388608 is 8 × 1024 × 1024, so the limit is counted in bytes, unlike MaxNLLog.
    ''' </summary>
    Public Const MaxMBLog As Long = 8388608 'Byte = 8 MB
    Public Const MaxYears As Integer = 10950


    ''Dichiarazione EstensioniSuddivisePer{Tipo}
    Public Estensioni_F_AUDIO As String = "aif,iff,m3u,m4a,mid,mp3,mpa,ra,wav,wma,aa,aa3,acd,acm,afc,als,amr,amxd,amz,ape,at3,caf,cda,cpr,dcf,dmsa,dmse,dss,emp,emx,flac,ftm,gpx,logic,m3u8,m4b,m4r,midi,mod,mxl,nbs,nki,nra,ogg,omf,pcast,pls,ptf,ptx,ram,rns,rx2,seq,sesx,sib,slp,snd,trak"
    ''' <summary>
    ''' Each list is a single comma-separated string of lowercase extensions without the leading
    ''' dot. An extension can belong to more than one category, for example bin is in both CD_DVD
    ''' and VIDEO.
    ''' </summary>
    Public Estensioni_F_BACKUP As String = "001,arc,asd,bkp,bup,dba,dbk,fbw,gho,mddata,mdinfo,nba,nbd,nbk,nbu,obk,old,orig,sbu,tlg"
    Public Estensioni_F_COMPRESSI As String = "7z,cbr,deb,gz,pkg,rar,rpm,sitx,tar,gz,zip,zipx,alz,bz,bz2,cbz,mpkg,pet,sfx,sit,tgz,war"
    Public Estensioni_F_DOCUMENTI As String = "doc,docx,log,msg,odt,pages,rtf,tex,txt,wpd,wps,abw,bib,dotx,dwd,eml,fdx,gdoc,lst,sig,sty,wps,wpt,xlr,xls,xlsx,gsheet,nb,numbers,ods,qpw,tmv,wks,xlsb,xltm,xltx,accdb,db,dbf,mdb,pdb,sql,adp,cdb,dsn,fmp12,fp7,frm,mdf,mwb,ora,pdb,qvd,sqlite,sqlitedb,te,tps,indd,pct,pdf,book,cdf,cst,dot,dtx,fcdt,fm,hfd,hft,hpd,hpt,idml,inx,isd,lbl,ltf,mdi,pcl,pmd,ppp,pub,qxb,qxp,rels,spub,wwf,xps"
    Public Estensioni_F_CD_DVD As String = "bin,cue,dmg,iso,mdf,toast,vcd,ccd,cdi,disc,dmgpart,e01,ecm,img,img,mdx,nrg,nri,omg,pvm,vdi,vhd,vmdk,xva"
    Public Estensioni_F_EXE_SYS As String = "asd,asp,cmd,btm,bas,c,cel,celx,cpp,cs,h,java,js,nsi,py,php,pl,ps,sd7,sh,sql,vb,apk,app,bat,cgi,com,exe,gadget,jar,pif,vb,wsf,ahk,cel,celx,cmd,ear,ipa,mel,ms,paf,prg,ps1,vbs,wiz,ws,xap,xbap,cab,cpl,cur,deskthemepack,dll,dmp,drv,icns,ico,lnk,ocx,sys"
    Public Estensioni_F_IMMAGINI As String = "bmp,dds,gif,jpg,png,psd,pspimage,tga,thm,tif,tiff,yuv,abm,afx,cpg,cpt,dcm,dib,dpx,dt2,hdp,ipx,itc2,jp2,jpeg,jps,jpx,max,mng,mpo,mxi,pictclipping,ppm,psp,pspbrush,pvr,pxm,sdr,sid,skm,thm,tif,wb1,wbc,wbd,wbz,xcf"
    Public Estensioni_F_TEMP As String = "tmp,temp,$,$$,$$$,??_,~,old,_mp,chk,gid"
    Public Estensioni_F_VIDEO As String = "3g2,3gp,asf,asx,avi,flv,m4v,mov,mp4,mpg,rm,srt,swf,vob,wmv,aepx,ale,avp,avs,bdm,bik,bin,bsf,camproj,cpi,dash,divx,dmsm,dream,dvdmedia,dzm,dzp,edl,f4v,fbr,fcproject,hdmov,imovieproj,ism,ismv,m2p,mkv,mod,moi,mpeg,mts,mxf,ogv,otrkey,pds,prproj,psh,r3d,rcproject,rmvb,scm,smil,snagproj,sqz,stx,swi,tix,trp,ts,veg,vf,vro,webm,wlmp,wtv,xvid,yuv"
    ''' <summary>
    ''' Every entry here also appears in one of the category lists above, so this list adds no new
    ''' extensions.
    ''' </summary>
    Public Estensioni_F_FREQUENTI As String = "mp3,wav,bkp,zip,rar,doc,docx,txt,xls,xlsx,bin,iso,bat,com,exe,bmp,jpg,gif,png,tmp,avi,mpg"

    ''byndichiarato i parametri per ogni opzione
    Public OPZ_Linguaggio As Byte = 0
    ''' <summary>
    ''' The OPZ_ flags are Bytes holding 0 or 1. OPZ_Linguaggio, above, instead holds the language
    ''' code 0–6 and indexes the first dimension of the localized tables, so a value above 6 raises
    ''' IndexOutOfRangeException there.
    ''' </summary>
    Public OPZ_Mostra_MSG As Byte = 1
    Public OPZ_Suono_ONOFF As Byte = 1          'Valore default ON
    Public OPZ_Sovrascrittura As Byte = 1
    Public OPZ_Log_AutoKill As Byte = 1         'Valore default ON
    ''' <summary>
    ''' FULL_RESET clears this flag together with removing the Run-key entry and unticking the
    ''' matching menu item.
    ''' </summary>
    Public OPZ_AutoStart As Byte = 0
    Public OPZ_AutoTray As Byte = 0
    Public OPZ_CheckUpdate As Byte = 1          'Valore default ON
    Public OPZ_CheckVerboso As Byte = 1
    Public OPZ_AltaVisibilita As Byte = 1
    Public OPZ_ClassicLOG As Byte = 0
    Public OPZ_DoubleFontLOG As Byte = 0

    ''Dichiarazione dei Nuovi Parametri
    Public JOB_Num_Cartelle_di_Origine As String = ""
    ''' <summary>
    ''' Declared with two slots, indices 0 and 1. Using a higher index, up to the 99 that
    ''' MAX_N_Cartelle_Origine names, needs a ReDim first.
    ''' </summary>
    Public JOB_Cartelle_di_Origine(0 To 1) As String
    Public JOB_Cartella_di_Destinazione As String = ""
    Public JOB_Modalita_Estensioni As String = ""
    Public JOB_Estensioni_Personalizzate As String = "*.*"
    Public JOB_Custom_Stringa As String = "0000000000"
    ''' <summary>
    ''' The size filter keeps both bounds as text, each with its own unit string (KB, MB). The
    ''' defaults are mode "ALL" with both bounds "0".
    ''' </summary>
    Public JOB_Modalita_Dimensioni As String = "ALL"
    Public JOB_Dimensioni_INF As String = "0"
    Public JOB_Dimensioni_INF_Unita_di_Misura As String = "KB"
    Public JOB_Dimensioni_SUP As String = "0"
    Public JOB_Dimensioni_SUP_Unita_di_Misura As String = "MB"
    Public JOB_Comando_Da_Eseguire As String = ""
    Public JOB_File_Da_Eseguire As String = ""

    Public JOB_Timer_Modalita As String = ""
    Public JOB_Timer_Sub_DMOde As String = ""
    Public JOB_Timer_Orario As String = ""
    Public JOB_Timer_Data As String = ""
    Public JOB_Timer_Quantita_di_Tempo As String = ""
    Public JOB_Timer_Unita_di_Misura_Tempo As String = ""

    ''' <summary>
    ''' These switches are stored as text with the default "OFF", not as Booleans. Any comparison
    ''' must use the same spelling and case.
    ''' </summary>
    Public JOB_Sniffer As String = "OFF"
    Public JOB_Istantaneo As String = "OFF"
    Public JOB_OverWrite As String = "OFF"

    Public JOB_AutoStart As String = "OFF"

    ''dichiarazione per la schermata monitor
    Public MONITOR_Next_Start As String = "00:00:00"
    ''' <summary>
    ''' MONITOR_ values are preformatted display text, not numbers. The defaults use a comma as the
    ''' decimal separator and a three-digit cycle count.
    ''' </summary>
    Public MONITOR_Time_Passed As String = "00:00:00"
    Public MONITOR_Num_File As String = "0/0"
    Public MONITOR_Dim_File As String = "0,00 B/0,00 B"
    Public MONITOR_Speed As String = "0,00 B/s"
    Public MONITOR_Cycle As String = "000"

    ''dichiarazione per il settaggio dello stato
    Public STATUS_LOG_FileLen As Long = 0
    ''' <summary>
    ''' Byte counters are Long, so totals beyond the roughly 2 GB an Integer can hold do not
    ''' overflow.
    ''' </summary>
    Public STATUS_Byte_Elab_CORRENTI As Long = 0
    Public STATUS_Byte_Elab_TOTALI As Long = 0
    Public STATUS_Byte_Elab_TEMP As Long = 0

    Public STATUS_SPEED_Elaborazione As Double = 0
    Public STATUS_SPEED_Calc As Double = 0
    Public STATUS_SPEED_AVG As Double = 0
    Public STATUS_SPEED_SUM As Double = 0
    Public STATUS_SPEED_CNT As ULong = 0

    Public STATUS_CODE_UIC As String = ""
    'STATUS PROGRESS BAR AVANZAMENTO
    Public PROGRESS_BAR_P_DIM_CORRENTE As Long = 0
    Public PROGRESS_BAR_P_DIM_PARZIALE As Long = 0
    Public PROGRESS_BAR_P_DIM_TOTALE As Long = 0
    Public PROGRESS_BAR_T_DIM_CORRENTE As Long = 0
    Public PROGRESS_BAR_T_DIM_PARZIALE As Long = 0
    Public PROGRESS_BAR_T_DIM_TOTALE As Long = 0

    Public PROGRESS_BAR_MAGICBUFFER_per As Long = 0
    Public PROGRESS_BAR_MAGICBUFFER_txt As Long = 0

    Public STATUS_SHOW_SETTING_ON_OFF As Boolean = False
    Public STATUS_SHOW_SETTING_CNT As ULong = 0
    Public STATUS_N_Cartelle_Origine As Integer = 0
    Public STATUS_Cartella_Destinazione As Boolean = False

    Public STATUS_N_File_Origine As Long = 0
    Public STATUS_D_File_Origine As Long = 0

    Public STATUS_DIM_TMP_in As Long = 0
    Public STATUS_DIM_TMP_fin As Long = 0
    Public STATUS_DIM_TMP_curr As Long = 0

    Public STATUS_File_Origine(0 To 1) As String
    Public STATUS_File_Destinazione(0 To 1) As String
    Public STATUS_File_Temp(0 To 1) As String

    Public STATUS_Dim_INF As Integer = 0
    Public STATUS_Dim_SUP As Integer = 0
    Public STATUS_JOB_is_LOADING As Boolean = False

    ''' <summary>
    ''' These are three separate flags, not one state value. Nothing in this module keeps them
    ''' mutually exclusive.
    ''' </summary>
    Public STATUS_JOB_is_STARTED As Boolean = False
    Public STATUS_JOB_is_PAUSED As Boolean = False
    Public STATUS_JOB_is_STOPPED As Boolean = False

    Public STATUS_TIME_CRONOSECONDI As ULong = 0
    Public STATUS_TIME_CONTO_ALLA_ROVESCIA As Long = 0

    Public STATUS_Contatore_Tempo As ULong = 0
    Public STATUS_CARTELLA_CURR As String = "-"
    Public STATUS_FILE_CURR As String = "-"
    Public STATUS_DIMFILE_CURR As Long = 0
    Public STATUS_TOTAL_FILES As Long = 0
    Public STATUS_CHECKUP_OK As Boolean = False  'init
    Public STATUS_ERROR_SUM As Long = 0
    Public STATUS_is_CHECKING As Boolean = False
    Public STATUS_N_CICLO As Integer = 0

    'Nuovi Status per event manager
    Public STATUS_SNIFF_is_to_do As Boolean = False
    Public STATUS_SNIFF_N_OLD As Long = 0
    Public STATUS_SNIFF_D_OLD As Long = 0
    Public STATUS_SNIFF_N_NOW As Long = 0
    Public STATUS_SNIFF_D_NOW As Long = 0

    Public STATUS_FILE_COPIA As Long = 0
    Public STATUS_FILE_TAGLIA As Long = 0

    Public STATUS_Executor_is_working As Boolean = False

    ''' <summary>
    ''' Eleven elements, indices 0 through 10 inclusive.
    ''' </summary>
    Public CODELED(0 To 10) As Byte
    ''' <summary>
    ''' The range 0–99 in the trailing comment means 100 usable source-folder indices.
    ''' </summary>
    Public MAX_N_Cartelle_Origine As Integer = 99 '0---99 Indici utili

    ' LANGUAGE AUTO SELECTOR
    ' EN=0, IT=1, FR=2, DE=3, ES=4, PT=5, RU=6
    Public Function IngAC_AUTO_LNG() As Byte
        ' Only the first two letters of the culture name count, in lower case. "pt-BR" and "pt-PT"
        ' both give 5, and "de-CH" gives 3. The invariant culture's empty name and any unlisted
        ' language, such as "ja-JP", fall through to Return 0 (English).
        Select Case Left(CultureInfo.CurrentCulture.ToString(), 2).ToLower()
            Case "en" : Return 0
            Case "it" : Return 1
            Case "fr" : Return 2
            Case "de" : Return 3
            Case "es" : Return 4
            Case "pt" : Return 5
            Case "ru" : Return 6
        End Select
        Return 0
    End Function
    '
    Public Sub _AUTO_SET_LNG()
        ' Uses the same prefix-to-code mapping as IngAC_AUTO_LNG, so the two must be changed
        ' together. The only visible effect is ticking the matching language item on Main. Other
        ' items keep their state, and an unlisted culture ticks none.
        Dim LNG As Byte = 0
        Select Case Left(CultureInfo.CurrentCulture.ToString(), 2).ToLower()
            Case "en" : LNG = 0 : Main.EnglishToolStripMenuItem.Checked = True
            Case "it" : LNG = 1 : Main.ItalianoToolStripMenuItem.Checked = True
            Case "fr" : LNG = 2 : Main.FrançaisToolStripMenuItem.Checked = True
            Case "de" : LNG = 3 : Main.DeutschToolStripMenuItem.Checked = True
            Case "es" : LNG = 4 : Main.EspañolToolStripMenuItem.Checked = True
            Case "pt" : LNG = 5 : Main.PortuguêsToolStripMenuItem.Checked = True
            Case "ru" : LNG = 6 : Main.РусскийToolStripMenuItem.Checked = True
            Case Else : LNG = 0
        End Select
    End Sub

    Public Sub REG_EXE_ADDSTART(ApplicationName As String, ApplicationPath As String, Optional Verboso As Boolean = True)
        Dim st As New StackTrace
        ' Builds a tag from stack frame 0, which is this method. The tag is the declaring type's
        ' full name with each "." turned into "->", followed by the method name, all in braces.
        ' For a module in namespace App, that gives "{App->Commons->REG_EXE_ADDSTART}". Each
        ' method here builds its tag this way for SUBROUTINE and the error box.
        Dim FUNCNAME As String = "{" + Replace(st.GetFrame(0).GetMethod().ReflectedType.ToString, ".", "->") + "->" + st.GetFrame(0).GetMethod().Name + "}"
        If Verboso = True Then SUBROUTINE(FUNCNAME)
        Try
            ' Aggiunge il programma che sta avviandosi ai registri di Windows in modo da farlo partire in automatico al successico avvio di sistema oprtativo
            Dim myRegKeyDNRun As RegistryKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run") 'inserito codice 22.9.18
            With myRegKeyDNRun
                .OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
                ' Stores the path as a string value named ApplicationName. A second call with the
                ' same name replaces the earlier path rather than adding another entry.
                .SetValue(ApplicationName, ApplicationPath)
                .Close()
            End With
        Catch ex As Exception
            Dim SSS(0 To 6, 0 To 0) As String
            SSS(0, 0) = FUNCNAME + "Error: Can not add this information to the Windows registry."
            SSS(1, 0) = FUNCNAME + "Errore: impossibile generare il codice. Impossibile aggiungere questa informazione al registro di Windows."
            SSS(2, 0) = FUNCNAME + "Erreur: Impossible d'ajouter cette information au Registre de Windows."
            SSS(3, 0) = FUNCNAME + "Fehler: Kann diese Informationen nicht an der Windows-Registrierung hinzufügen."
            SSS(4, 0) = FUNCNAME + "Error: No se puede agregar esta información al registro de Windows."
            SSS(5, 0) = FUNCNAME + "Error: Não é possível adicionar essas informações para o registro do Windows."
            SSS(6, 0) = FUNCNAME + "Ошибка: Невозможно добавить эту информацию в реестре Windows."
            ' Any registry failure, such as access denied, ends here and is reported through
            ' MSGBOX_SHOW_ERROR. The exception does not propagate to the caller.
            MSGBOX_SHOW_ERROR(ex, FUNCNAME, Err.Number, True)
        End Try
    End Sub
    Public Sub REG_EXE_REMOVESTART(ApplicationName As String, Optional Verboso As Boolean = True)
        Dim st As New StackTrace
        Dim FUNCNAME As String = "{" + Replace(st.GetFrame(0).GetMethod().ReflectedType.ToString, ".", "->") + "->" + st.GetFrame(0).GetMethod().Name + "}"
        If Verboso = True Then SUBROUTINE(FUNCNAME)
        Try
            ' Rimuove il programma dai registri di Windows in modo che non parta in automatico all'avvio del sistema operativo
            Dim myRegKeyDNRun As RegistryKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run") 'inserito codice 22.9.18
            With myRegKeyDNRun
                .OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
                ' throwOnMissingValue is False, so removing a name that was never added is not an
                ' error. This lets FULL_RESET call it whether or not autostart was on.
                .DeleteValue(ApplicationName, False)
                .Close()
            End With
        Catch ex As Exception
            Dim SSS(0 To 6, 0 To 0) As String
            SSS(0, 0) = FUNCNAME + "Error: Can not delete the information from the Windows registry."
            SSS(1, 0) = FUNCNAME + "Errore: Impossibile eliminare l'informazione dal registro di Windows."
            SSS(2, 0) = FUNCNAME + "Erreur: Impossible de supprimer les informations du registre Windows."
            SSS(3, 0) = FUNCNAME + "Fehler: Kann nicht die Informationen aus der Windows-Registrierung löschen."
            SSS(4, 0) = FUNCNAME + "Error: No se puede borrar la información del registro de Windows."
            SSS(5, 0) = FUNCNAME + "Error: Não é possível excluir as informações do registro do Windows."
            SSS(6, 0) = FUNCNAME + "Ошибка: Невозможно удалить информацию из реестра Windows."
            MSGBOX_SHOW_ERROR(ex, FUNCNAME, Err.Number, True)
        End Try
    End Sub

    Public Sub FULL_RESET(Optional Verboso As Boolean = True)
        Dim st As New StackTrace
        Dim FUNCNAME As String = "{" + Replace(st.GetFrame(0).GetMethod().ReflectedType.ToString, ".", "->") + "->" + st.GetFrame(0).GetMethod().Name.ToString() + "}"
        If Verboso = True Then SUBROUTINE(FUNCNAME)
        Dim WHERE As Integer = 0
        ' The first index is the language code 0–6. The second is the message: 0 title, 1
        ' confirmation, 2 restart notice, 3 cancelled notice.
        Dim SSS(0 To 6, 0 To 3) As String
        WHERE = 0 : SSS(0, WHERE) = "Full reset"
        SSS(1, WHERE) = "Reset completo"
        SSS(2, WHERE) = "Réinitialisation complète"
        SSS(3, WHERE) = "Full-Reset"
        SSS(4, WHERE) = "Reset completo"
        SSS(5, WHERE) = "Reset total"
        SSS(6, WHERE) = "Полный сброс"
        WHERE = 1 : SSS(0, WHERE) = "Warning: TOTAL RESET of all the Options, of the JOB file (default) and of the Activation Codes (return to the FREE version) will be carried out. Do you want to STOP the operation?"
        SSS(1, WHERE) = "Attenzione: Verrà effettuato il RESET TOTALE di tutte le Opzioni, del file JOB (default) e dei Codici di Attivazione (ritorno alla versione FREE). Vuoi FERMARE l'operazione?"
        SSS(2, WHERE) = "Attention: TOTAL RESET de toutes les Options, du fichier JOB (par défaut) et des Codes d'Activation (retour à la version GRATUITE) sera effectué. Voulez-vous ARRÊTER l'opération?"
        SSS(3, WHERE) = "Warnung: Es wird ein GESAMTRESET aller Optionen, der JOB-Datei und der Aktivierungscodes durchgeführt (Rückkehr zur KOSTENLOSEN Version). Möchten Sie den Vorgang STOPPEN?"
        SSS(4, WHERE) = "Advertencia: se realizará un RESET TOTAL de todas las Opciones, del archivo JOB (predeterminado) y de los Códigos de Activación (volver a la versión GRATUITA). ¿Quieres DETENER la operación?"
        SSS(5, WHERE) = "Aviso: TOTAL RESET de todas as Opções, do arquivo JOB (padrão) e dos Códigos de Ativação (retorno à versão FREE) será realizado. Deseja PARAR a operação?"
        SSS(6, WHERE) = "Предупреждение: ПОЛНЫЙ СБРОС всех опций, файла JOB (по умолчанию) и кодов активации (возврат к бесплатной версии) будет выполнен. Вы хотите остановить операцию?"
        WHERE = 2 : SSS(0, WHERE) = "Now restart the program."
        SSS(1, WHERE) = "Adesso riavvio il programma."
        SSS(2, WHERE) = "Maintenant, redémarrez le programme."
        SSS(3, WHERE) = "Jetzt starten Sie das Programm."
        SSS(4, WHERE) = "Ahora reinicie el programa."
        SSS(5, WHERE) = "Agora reinicie o programa."
        SSS(6, WHERE) = "Теперь перезапустите программу."
        WHERE = 3 : SSS(0, WHERE) = "Full reset canceled"
        SSS(1, WHERE) = "Reset completo annullato"
        SSS(2, WHERE) = "Réinitialisation complète est annulée"
        SSS(3, WHERE) = "Full-Reset abgebrochen"
        SSS(4, WHERE) = "Reset completo cancelado "
        SSS(5, WHERE) = "Reset total cancelado."
        SSS(6, WHERE) = "Восстановление отменено."
        '
        Dim RRR As DialogResult = MSGBOX_SHOW_QUESTION(SSS(OPZ_Linguaggio, 1))
        If RRR = DialogResult.No Then
            ' Main stays disabled for the rest of this instance, and Application.Restart below
            ' replaces that instance.
            Main.Enabled = False
            ' Teardown order: first the autorun entry and its menu tick, then the license file.
            ' With the file gone, SHOW_LICENCE asks for acceptance after the restart. Options and
            ' job then return to defaults through SEZ_OPZ and SEZ_JOB.
            REG_EXE_REMOVESTART(Application.ProductName, Verboso)
            Main.AvviaConWindowsToolStripMenuItem.Checked = False
            OPZ_AutoStart = False
            Kill(Lic_Path)
            SEZ_OPZ.DEFAULT_VALUE(False)
            SEZ_JOB.DEFAULT_VALUE(False)
            ' The activator file is handled only when it exists: it is deleted, then written again
            ' by UnlockForm.SAVE_ACTIVATOR from the two text boxes set to "DEMO".
            ' CODE_VALIDATOR(False) runs in both cases, after that rewrite when there was one.
            If System.IO.File.Exists(CODEXPATHFILE) Then
                Kill(CODEXPATHFILE)
                UnlockForm.TextBox2.Text = "DEMO"
                UnlockForm.TextBox3.Text = "DEMO"
                UnlockForm.SAVE_ACTIVATOR()
            End If
            CODE_VALIDATOR(False)
            TIME_SLEEP(2000)
            MSGBOX_SHOW_INFO(SSS(OPZ_Linguaggio, 2), vbOKOnly)
            ' Restart ends this instance and starts a new one, which reloads the default options
            ' and job. The tray icon goes first, as on exit.
            Main.NotifyIcon1.Dispose()
            Application.Restart()
        Else
            MSGBOX_SHOW_INFO(SSS(OPZ_Linguaggio, 3), vbOKOnly)
        End If
    End Sub

    Public Function GET_UIC(Optional Verboso As Boolean = True) As String
        Dim st As New StackTrace
        Dim FUNCNAME As String = "{" + Replace(st.GetFrame(0).GetMethod().ReflectedType.ToString, ".", "->") + "->" + st.GetFrame(0).GetMethod().Name.ToString() + "}"
        If Verboso = True Then SUBROUTINE(FUNCNAME)
        Dim Found_UUID As String = ""
        Try
            Dim mSearcher As System.Management.ManagementObjectSearcher
            ' Queries Win32_ComputerSystemProduct in root\CIMV2, whose UUID property is the
            ' machine's SMBIOS system UUID. The loop keeps the UUID of the last object returned,
            ' normally the only one. If no object is returned, Found_UUID is returned as
            ' initialized.
            mSearcher = New System.Management.ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_ComputerSystemProduct")
            For Each objMgmt As System.Management.ManagementObject In mSearcher.Get()
                ' If the UUID property is Nothing, ToString throws NullReferenceException, and the
                ' general Catch below turns that into the fixed fallback string.
                Found_UUID = objMgmt("UUID").ToString
            Next objMgmt
        Catch e As System.Management.ManagementException
            ' A WMI-specific failure shows an error box and then falls back to a fixed string in
            ' UUID form instead of the machine's value.
            MSGBOX_SHOW_ERROR(e, FUNCNAME, Err.Number, True)
            Found_UUID = "00000000-0000-0000-0000-000000000000"
        Catch e As Exception
            ' Any other failure of the query (under Mono WMI throws NotImplementedException at
            ' every call) gives the same zero UUID, without an error box.
            Found_UUID = "00000000-0000-0000-0000-000000000000"
        End Try
        ' With Verboso on, logs the returned value after ">> ", whichever path produced it.
        If Verboso = True Then WRITE(">> " + Found_UUID)
        Return Found_UUID
    End Function
    '
    Public Sub SHOW_LICENCE(language As Byte, Optional ShowWindow As Boolean = False)
        Dim st As New StackTrace
        Dim FUNCNAME As String = "{" + Replace(st.GetFrame(0).GetMethod().ReflectedType.ToString, ".", "->") + "->" + st.GetFrame(0).GetMethod().Name.ToString() + "}"
        ' Logs the call with SHOW_LNG's text in parentheses. Unlike the other methods here, there
        ' is no Verboso switch.
        SUBROUTINE(FUNCNAME + " (" + SHOW_LNG() + ") ")
        ' T E X T
        Dim Data_T() As String = My.Resources.LCZ.ToString.Split("#"c)
        Dim SSS(0 To 6, 0 To 3) As String
        '
        Dim WHERE As Integer = 0
        WHERE = 0
        SSS(0, WHERE) = Data_T(0)
        SSS(1, WHERE) = Data_T(1)
        SSS(2, WHERE) = Data_T(2)
        SSS(3, WHERE) = Data_T(3)
        SSS(4, WHERE) = Data_T(4)
        SSS(5, WHERE) = Data_T(5)
        SSS(6, WHERE) = Data_T(6)
        '
        AboutBox1.TextBoxDescription.Text = SSS(language, 0).ToUpper
        '
        WHERE = 1
        SSS(0, WHERE) = "User license"
        SSS(1, WHERE) = "Licenza d'uso"
        SSS(2, WHERE) = "Licence d'utilisation"
        SSS(3, WHERE) = "Nutzungslizenz"
        SSS(4, WHERE) = "Licencia de uso"
        SSS(5, WHERE) = "Licença de uso"
        SSS(6, WHERE) = "Лицензия на использование"
        '
        Licence_Form.Text = SSS(language, 1)
        '
        WHERE = 2
        SSS(0, WHERE) = "I accept the conditions"
        SSS(1, WHERE) = "Accetto le condizioni"
        SSS(2, WHERE) = "J'accepte les conditions"
        SSS(3, WHERE) = "Ich akzeptiere die Bedingungen"
        SSS(4, WHERE) = "Acepto las condiciones"
        SSS(5, WHERE) = "Eu aceito as condições"
        SSS(6, WHERE) = "Я принимаю условия"
        '
        Licence_Form.CheckBox1.Text = SSS(language, 2)
        '
        WHERE = 3
        SSS(0, WHERE) = "I have read and accepted the conditions written in the license for use."
        SSS(1, WHERE) = "Ho letto e accettato le condizioni scritte nella licenza l'uso."
        SSS(2, WHERE) = "J'ai lu et accepté les conditions écrites dans la licence d'utilisation."
        SSS(3, WHERE) = "Ich habe die in der Lizenz angegebenen Nutzungsbedingungen gelesen und akzeptiert."
        SSS(4, WHERE) = "He leído y acepto las condiciones escritas en la licencia de uso."
        SSS(5, WHERE) = "Li e aceito as condições escritas na licença de uso."
        SSS(6, WHERE) = "Я прочитал и принял условия, изложенные в лицензии на использование."
        '
        If Not System.IO.File.Exists(Lic_Path) Then
            WRITE(CHAR_Falso + " " + SSS(language, 1))
            Licence_Form.GO_Button.Visible = True
            Licence_Form.CheckBox1.Checked = False
            Licence_Form.GO_Button.Enabled = False
            Licence_Form.TextBox2.Text = SSS(language, 0)
            Licence_Form.TopMost = True
            ALL_PANEL_OnOFF(False)
            Licence_Form.Show()
        Else
            ' Accepted case: the file's creation time, formatted with the current culture, is what
            ' gets logged below as the date.
            Dim FILE_DATE As String = System.IO.File.GetCreationTime(Lic_Path).ToString
            Licence_Form.CheckBox1.Text = SSS(language, 3)
            Licence_Form.CheckBox1.Checked = True
            ' The checkbox is shown ticked and locked, and the exit button is hidden, so the form
            ' can only be viewed, not declined again.
            Licence_Form.CheckBox1.Enabled = False
            Licence_Form.Ex_Button.Visible = False
            ' The window opens only when ShowWindow is True; otherwise only the log lines below
            ' are written. When it does open, its toolbar is hidden and its text is chosen by
            ' OPZ_Linguaggio.
            If ShowWindow = True Then
                Licence_Form.TopMost = True
                ALL_PANEL_OnOFF(False)
                Licence_Form.Show()
                Licence_Form.ToolStrip1.Visible = False
                Licence_Form.TextBox2.Text = Data_T(OPZ_Linguaggio)
            End If
            ' These log lines index Data_T by OPZ_Linguaggio, not by the language argument, so the
            ' log and the About box can show different languages when a caller passes another
            ' code. The date and a CHAR_Vero line follow, closed by LINE.
            WRITE(Data_T(OPZ_Linguaggio))
            WRITE(FILE_DATE)
            WRITE(CHAR_Vero + " " + SSS(language, 3))
            LINE("━"c, 60, 0)
        End If
        '
    End Sub
End Module
