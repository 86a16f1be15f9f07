' Hosts the downloader windows as MDI children and switches the interface between French (1),
' English (2) and Arabic (3). Captions, messages and help pages are stored in Help and Msgg
' structures. ChangeLanguage refills those sets, copies the chosen set into LngDef and MsGDef, and
' pushes its captions onto Form1 to Form4, the web window and this form's menus through Langue.
' Help text is rebuilt for the current language, written as HTML to help.html next to the
' executable, and shown in web.WebBrowser1. bWasLoaded turns true only at the end of Abb_Load, so
' the radio buttons, the help rewrite and the warning box do nothing until then.
Imports EASY_PAGES_DOWNLOADER.Form1
Imports System.IO
Imports EASY_PAGES_DOWNLOADER.Form2
Imports EASY_PAGES_DOWNLOADER.Form3

Public Class Abb
    ''' <summary>
    ''' False until the last step of Abb_Load. The radio button handlers,
    ''' AttentionToolStripMenuItem_Click and ChangeLanguage read it so that work triggered while the
    ''' form is still loading is skipped.
    ''' </summary>
    Public bWasLoaded As Boolean
    ''' <summary>
    ''' Current language code, where 1 is French, 2 is English and 3 is Arabic. The help menu passes
    ''' it to HLPtOFILE. Any other value matches no Case in HLPtOFILE or ChangeLanguage, so nothing
    ''' is selected or applied.
    ''' </summary>
    Public iLanguage As Byte
    Public Frm1MSG As Msgg
    Public Frm1MSG2 As Msgg
    Public Frm1MSG3 As Msgg


    Public Structure Msgg
        Public msg1 As String
        Public msg2 As String
        Public msg3 As String
        Public msg4 As String
        Public msg5 As String
        Public msg6 As String
        Public msg7 As String
        Public msg8 As String
        Public msg9 As String
    End Structure

    ''' <summary>
    ''' Message sets per language. MsGDef receives a copy of the active one in ChangeLanguage. Msgg
    ''' is a Structure, so that assignment copies the fields rather than sharing them.
    ''' </summary>
    Public MsGAr As Msgg
    Public MsGFr As Msgg
    Public MsGEng As Msgg
    Public MsGDef As Msgg
    ''' <summary>
    ''' Help-typed fields serve two roles. HelpFr, HelpENG, HelpAr and HelpMain hold the help page
    ''' lines, and HelpMain is the copy that gets written to disk. The Lng* fields hold UI captions,
    ''' and LngDef is the active copy.
    ''' </summary>
    Public HelpFr As Help
    Public HelpENG As Help
    Public HelpAr As Help
    Public HelpMain As Help
    Public LngFr As Help
    Public LngEng As Help
    Public LngAr As Help
    Public LngDef As Help
    ''' <summary>
    ''' Fixed bank of 39 string slots. The help pages fill Line1 to Line28 and the caption sets fill
    ''' Line1 to Line29; unfilled slots stay Nothing. Each slot's meaning is set only by where
    ''' Langue or HLPtOFILE reads it.
    ''' </summary>
    Public Structure Help
        Public Line1 As String
        Public Line2 As String
        Public Line3 As String
        Public Line4 As String
        Public Line5 As String
        Public Line6 As String
        Public Line7 As String
        Public Line8 As String
        Public Line9 As String
        Public Line10 As String
        Public Line11 As String
        Public Line12 As String
        Public Line13 As String
        Public Line14 As String
        Public Line15 As String
        Public Line16 As String
        Public Line17 As String
        Public Line18 As String
        Public Line19 As String
        Public Line20 As String
        Public Line21 As String
        Public Line22 As String
        Public Line23 As String
        Public Line24 As String
        Public Line25 As String
        Public Line26 As String
        Public Line27 As String
        Public Line28 As String
        Public Line29 As String
        Public Line30 As String
        Public Line31 As String
        Public Line32 As String
        Public Line33 As String
        Public Line34 As String
        Public Line35 As String
        Public Line36 As String
        Public Line37 As String
        Public Line38 As String
        Public Line39 As String
    End Structure
    Private Sub AffichageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AffichageToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Form1 here is the default form instance, so repeated clicks reuse the same window instead of
    ''' creating a new one each time.
    ''' </summary>
    Private Sub TéléchargerUneSérieDeFichiesSurLeWebToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TéléchargerUneSérieDeFichiesSurLeWebToolStripMenuItem.Click

        Form1.Show()
        Form1.MdiParent = Me
    End Sub

    ''' <summary>
    ''' Attaches the default Form2 instance to this MDI parent before showing it.
    ''' </summary>
    Private Sub TéléchargerLeCibleDeTousLesLienDansUnPageWebToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TéléchargerLeCibleDeTousLesLienDansUnPageWebToolStripMenuItem.Click

        Form2.MdiParent = Me
        Form2.Show()
    End Sub

    ''' <summary>
    ''' Same pattern for Form3: it becomes an MDI child of this window, then is shown.
    ''' </summary>
    Private Sub TéléchargerTousLesLiensDansUnFichierToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TéléchargerTousLesLiensDansUnFichierToolStripMenuItem.Click
        Form3.MdiParent = Me
        Form3.Show()
    End Sub

    Private Sub AProposToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AProposToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Sets the startup language to English while bWasLoaded is still False. ChangeLanguage
    ''' therefore applies the captions but skips writing help.html and navigating the browser.
    ''' </summary>
    Private Sub Abb_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        iLanguage = 2
        ChangeLanguage(2)

        ' Reading web.Width creates the default web form instance if it does not exist yet. This
        ' window is then made 30 pixels wider than that form.
        Me.Width = web.Width + 30
        Form1.Show()
        Form1.MdiParent = Me
        ' Set last so that radio button CheckedChanged events raised during designer setup or
        ' loading are ignored.
        bWasLoaded = True

    End Sub
    ''' <summary>
    ''' Fills HelpFr with 28 HTML fragments for the help page. They explain the address patterns
    ''' (a:b), [a:b] and {a:b}, which act as the fastest, middle and slowest counters; for example,
    ''' day (1:31), month [1:12] and year 200{5:7}.
    ''' </summary>
    Public Sub HlpFR()
        HelpFr.Line1 = "<b>1. Comment télécharger une série de fichiers ayants un ordre dans leurs adresses web</b><br><br>Ecrire ou copier puis coller l'adresse d'une des pages dans la zone des adresses.<br>"
        HelpFr.Line2 = "Puis modifier-la comme il est vu dans les 2 exemples ci-dessous.<br>"
        HelpFr.Line3 = "Cliquer sur le bouton Télécharger et choisir dans quel repertoir vous voulez déposer<br>"
        HelpFr.Line4 = "les fichiers téléchargés. On est oblégé de marquer quelque texte dans la zone de texte <br>"
        HelpFr.Line5 = "de la boite de dialoge (même si ce texte ne sert a rien)<br>"
        HelpFr.Line6 = "Quand le programme fonctionne ouvrez le dossier (là où ils arrivent les fichiers) et remarquez<br>"
        HelpFr.Line7 = "comment ça se fait<br><br>"
        HelpFr.Line8 = "<b> Exemple1</b>:<br>"
        HelpFr.Line9 = "Télécharger les pages de <b><i>document1.pdf jusqu'à document1500.pdf</b></i> existant sur le web<br>"
        HelpFr.Line10 = "sachant que l'adresse d'une des pages est:<br>"
        HelpFr.Line11 = "<font color=#0000FF>http://adress/.../.../document1.pdf</font></br>"
        HelpFr.Line12 = "nous remplaçons le <font color=#FF0000>1</font> dans l'adresse ci-dessus comme au suivant:<br>"
        HelpFr.Line13 = "<font color=#0000FF>http://adress/.../.../document(1:1500).pdf </font> <==> on remplace <b><i>1 par (1:1500)</b></i><br>"
        HelpFr.Line14 = "<br><br>"
        HelpFr.Line15 = "<b>Exemple2:</b><br><br>"
        HelpFr.Line16 = "Télécharger les numéros d'une revue publiée entre <b><i>1/1/2005 et 31/12/2007</b></i><br>"
        HelpFr.Line17 = "où chaque numéro est indiqué sur l'adresse par sa date de publication:<br>"
        HelpFr.Line18 = "<font color=#0000FF>http://www.magazine/revue3_11_2007.pdf</font><br>qui devient<br>"
        HelpFr.Line19 = "<font color=#0000FF>http://www.magazine/revue(1:31)_[1:12]_200{5:7}.pdf</font><br>"
        HelpFr.Line20 = "on a donc remplacé:<br>"
        HelpFr.Line21 = "*<b>le 3 par (1:31) </b>le jour dans un mois -compteur le plus vite.<br>"
        HelpFr.Line22 = "*<b>le 11 par [1:12] </b>le mois dans un an -compteur moins vite.<br>"
        HelpFr.Line23 = "*<b>le 2007 par 200{5:7}</b> le numéro de l'année considérée -compteur le plus lent.<br>"
        HelpFr.Line24 = "<br><b>Remarque </b><br>"
        HelpFr.Line25 = "Si un numéro apparaît plusieurs fois dans la même adresse une doit le changer autant des fois qu'il apparaît<br>"
        HelpFr.Line26 = "Exemple:<br>"
        HelpFr.Line27 = "<font color=#0000FF>http://www.magazine/revue3_11_2007/numero3_11_2007.pdf</font><br>devient<br>"
        HelpFr.Line28 = "<font color=#0000FF>http://www.magazine/revue(1:31)_[1:12]_200{5:7}/numero(1:31)_[1:12]_200{5:7}.pdf</font><br>"
    End Sub
    ''' <summary>
    ''' English counterpart of HlpFR, filling the same 28 HelpENG slots with HTML fragments in the
    ''' same page order.
    ''' </summary>
    Public Sub HlpENG()
        HelpENG.Line1 = "<b>1. How to dounload many files having some numeration order in their web address</b><br><br>Write or copy/paste the web address in the address text zone.<br>"
        HelpENG.Line2 = "Then modify it as shown in the 2 examples hereunder.<br>"
        HelpENG.Line3 = "Click on the button download and select in any folder you like to save the downloaded files<br>"
        HelpENG.Line4 = "You have also to write some text in the save dialog box even if we don't use this text <br>"
        HelpENG.Line5 = "When the program works; open the folder containing the coming downloaded files and look how  it works<br>"
        HelpENG.Line6 = "<b> Example1</b>:<br><br>"
        HelpENG.Line7 = "Download the pages from  <b><i>document1.pdf until document1500.pdf</b></i> existing on the web.<br>"
        HelpENG.Line8 = "We know at lest one of the their web address as:<br>"
        HelpENG.Line9 = "<font color=#0000FF>http://address/.../.../document1.pdf</font></br>"
        HelpENG.Line10 = "We replace <font color=#FF0000>1</font> in the address as the following:<br>"
        HelpENG.Line11 = "<font color=#0000FF>http://address/.../.../document(1:1500).pdf </font> <==> one replace <b><i>1 by (1:1500)</b></i><br>"
        HelpENG.Line12 = "<br><br>"
        HelpENG.Line13 = "<b>Example2:</b><br><br>"
        HelpENG.Line14 = "Download the numbers of an issue from <b><i>1/1/2005 until 31/12/2007</b></i><br>"
        HelpENG.Line15 = "where every number is indicated on his web address according to the date of publication <br>"
        HelpENG.Line16 = "<font color=#0000FF>http://www.magazine/revue3_11_2007.pdf</font><br>become<br>"
        HelpENG.Line17 = "<font color=#0000FF>http://www.magazine/revue(1:31)_[1:12]_200{5:7}.pdf</font><br>"
        HelpENG.Line18 = "one had replaced :<br>"
        HelpENG.Line19 = "*<b>The 3 with (1:31) </b>The day in a month-the fastest counter running.<br>"
        HelpENG.Line20 = "<B> **The11 with [1:12] </b>The month in a year -this counter is slower than the first one.<br>"
        HelpENG.Line21 = "*<b>**The 2007 with 200{5:7}</b> The year number - the slowest counter.<br>"
        HelpENG.Line22 = "<br><b>Note </b><br>"
        HelpENG.Line23 = "If a number appear mor than one time in a web address we must change this number every time it appears<br>"
        HelpENG.Line24 = "Example:<br>"
        HelpENG.Line25 = "<font color=#0000FF>http://www.magazine/revue3_11_2007/number3_11_2007.pdf</font><br>become<br>"
        HelpENG.Line26 = "<font color=#0000FF>http://www.magazine/revue(1:31)_[1:12]_200{5:7}/number(1:31)_[1:12]_200{5:7}.pdf</font><br>"
        HelpENG.Line27 = "<font color=#0000FF>http://www.magazine/revue3_11_2007/numero3_11_2007.pdf</font><br>become<br>"
        HelpENG.Line28 = "<font color=#0000FF>http://www.magazine/revue(1:31)_[1:12]_200{5:7}/numero(1:31)_[1:12]_200{5:7}.pdf</font><br>"
    End Sub


    ''' <summary>
    ''' Arabic counterpart, filling HelpAr.Line1 to Line28. Some lines are plain &lt;br&gt; spacers
    ''' so the slot count matches the other languages.
    ''' </summary>
    Public Sub HlpAr()
        HelpAr.Line1 = "<b>1. .كيف تحمل دفعة واحدة مجموعة (كبيرة) من الملفات الموجودة على الانترنت والتي تملك تسلسل معين في عنوانها </b><br><br>  اكتب أو قم بقص ولصق عنوان صفحة الانترنت المراد التحميل منها-عنوان أحد الملفات على الانترنت <br>"
        HelpAr.Line2 = " ثم قم بتعديل هذا العنوان كما هو موضح في المثالين أدناه <br>"
        HelpAr.Line3 = "  اضغط على زر تحميل واختر المجلد الذي ترغب بوضع الملفات التي سيحملها البرنامج ضمنه <br>"
        HelpAr.Line4 = "  تعامل مع هذه الخطوة كما لو أنك تريد حفظ ملف تماما فيجب عليك ملئ أي نص في مستطيل اختيار اسم الملف مع أن هذا النص لا هدف له سوى إتمام عملية اختيار المجلد <br>"
        HelpAr.Line5 = "<br>"
        HelpAr.Line6 = " عندما يعمل البرنامج افتح المجلد الذي اخترته ولاحظ وصول الملفات من الانترنت تباعا <br>"
        HelpAr.Line7 = " <br><br>"
        HelpAr.Line8 = "<b> المثال الأوّل</b>:<br>"
        HelpAr.Line9 = " حيث الصفحة الأولى تملك العنوان التالي و الموجودة على الانترنت <b><i>document1500.pdf حتى document1.pdf</b></i> حمّل الصفحات من <br>"
        HelpAr.Line10 = " <br>"
        HelpAr.Line11 = "<font color=#0000FF>http://adress/.../.../document1.pdf</font></br>"
        HelpAr.Line12 = "في العنوان أعلاه نقوم باستبدال الـ <font color=#FF0000>1</font>   كما يلي<br>"
        HelpAr.Line13 = " نقوم باستبدال الـ <b><i>(1:1500) <- 1</b></i>  فيصبح العنوان كما يلي <br>"
        HelpAr.Line14 = "<font color=#0000FF>http://adress/.../.../document(1:1500).pdf </font> <br><br>"
        HelpAr.Line15 = "<b>المثال الثاني:</b><br><br>"
        HelpAr.Line16 = "قم بتحميل جميع أعداد إحدى المجلات الدورية المنشورة بين التاريخين <b><i>1/1/2005  و 31/12/2007</b></i><br>"
        HelpAr.Line17 = "حيث يكون عنوان العدد على الانترنت مشارا إليه بتاريخ صدوره<br>"
        HelpAr.Line18 = "<font color=#0000FF>http://www.magazine/revue3_11_2007.pdf</font><br>الذي يصبح<br>"
        HelpAr.Line19 = "<font color=#0000FF>http://www.magazine/revue(1:31)_[1:12]_200{5:7}.pdf</font><br>"
        HelpAr.Line20 = "قمنا إذا باستبدال<br>"
        HelpAr.Line21 = "*<b> 3 -> (1:31) </b>اليوم ضمن الشهر وهو يمثل العداد الذي يدور بسرعة أكبر<br>"
        HelpAr.Line22 = "*<b> 11 -> [1:12] </b>الشهر ضمن السنة و هذا العداد يدور أبطأ من سابقه<br>"
        HelpAr.Line23 = "*<b> 2007 -> 200{5:7}</b> رقم السنة وهو العداد الأبطأ<br>"
        HelpAr.Line24 = "<br><b>ملاحظة </b><br>"
        HelpAr.Line25 = "إذا تكرر ظهور رقم عدّة مرّات فيجب إجراء عملية الاستبدال بعدد تكرر ظهور الرقم <br>"
        HelpAr.Line26 = "مثال<br>"
        HelpAr.Line27 = "<font color=#0000FF>http://www.magazine/revue3_11_2007/numero3_11_2007.pdf</font><br>الذي يصبح<br>"
        HelpAr.Line28 = "<font color=#0000FF>http://www.magazine/revue(1:31)_[1:12]_200{5:7}/numero(1:31)_[1:12]_200{5:7}.pdf</font><br>"

    End Sub
    ''' <summary>
    ''' Rebuilds all three help sets on every call, then copies the one for iLng into HelpMain. If
    ''' iLng is not 1 to 3, HelpMain keeps its previous contents, or is all Nothing on a first call,
    ''' and the file is still written. Because of On Error Resume Next, any failing step is skipped
    ''' silently and execution continues.
    ''' </summary>
    Public Sub HLPtOFILE(ByVal iLng As Byte)
        On Error Resume Next
        HlpFR()
        HlpENG()
        HlpAr()
        Select Case iLng
            Case 1
                HelpMain = HelpFr
            Case 2
                HelpMain = HelpENG
            Case 3
                HelpMain = HelpAr
        End Select
        ' The file path is whatever Form1.FindJusqDSlash returns for the executable path, followed
        ' by help.html.
        Dim f As String = Form1.FindJusqDSlash(Application.ExecutablePath) & "help.html"
        ' The file is opened in Append mode, so the old copy must be deleted first. Otherwise each
        ' language change would add another full page to the end of the file.
        If File.Exists(f) Then
            Kill(f)
        End If
        ' Writes to the fixed file number 5. Each PrintLine writes one slot followed by a line
        ' break, in slot order 1 to 28, which gives the page order.
        FileOpen(5, f, OpenMode.Append)
        PrintLine(5, HelpMain.Line1)
        PrintLine(5, HelpMain.Line2)
        PrintLine(5, HelpMain.Line3)
        PrintLine(5, HelpMain.Line4)
        PrintLine(5, HelpMain.Line5)
        PrintLine(5, HelpMain.Line6)
        PrintLine(5, HelpMain.Line7)
        PrintLine(5, HelpMain.Line8)
        PrintLine(5, HelpMain.Line9)
        PrintLine(5, HelpMain.Line10)
        PrintLine(5, HelpMain.Line11)
        PrintLine(5, HelpMain.Line12)
        PrintLine(5, HelpMain.Line13)
        PrintLine(5, HelpMain.Line14)
        PrintLine(5, HelpMain.Line15)
        PrintLine(5, HelpMain.Line16)
        PrintLine(5, HelpMain.Line17)
        PrintLine(5, HelpMain.Line18)
        PrintLine(5, HelpMain.Line19)
        PrintLine(5, HelpMain.Line20)
        PrintLine(5, HelpMain.Line21)
        PrintLine(5, HelpMain.Line22)
        PrintLine(5, HelpMain.Line23)
        PrintLine(5, HelpMain.Line24)
        PrintLine(5, HelpMain.Line25)
        PrintLine(5, HelpMain.Line26)
        PrintLine(5, HelpMain.Line27)
        PrintLine(5, HelpMain.Line28)

        ' Closes the file before navigating so the browser loads the complete page rather than a
        ' partly flushed file.
        FileClose(5)
        ' Navigates the web form's browser even if that window is not shown yet. The page appears
        ' the next time the help window is opened.
        web.WebBrowser1.Navigate(f)
    End Sub

    ''' <summary>
    ''' Regenerates help.html in the current language on every click, then shows the web window as
    ''' an MDI child. For example, with iLanguage = 3 it writes the Arabic page and displays it.
    ''' </summary>
    Private Sub MultiPageLoadingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultiPageLoadingToolStripMenuItem.Click

        HLPtOFILE(iLanguage)
        web.MdiParent = Me
        web.Show()
    End Sub
    ''' <summary>
    ''' Maps slots of a caption set onto controls across the forms. Line2 labels both Form1.Command2
    ''' and Form1.Button1, and Line11 labels both the AProposToolStripMenuItem and
    ''' ApropToolStripMenuItem items. Touching Form2, Form3, Form4 and web through their default
    ''' instances creates those forms if they do not exist yet, so the first call at load
    ''' instantiates all of them.
    ''' </summary>
    Public Sub Langue(ByVal Lng As Help)


        Form1.Text = Lng.Line1
        Form1.Command2.Text = Lng.Line2
        Form1.Button1.Text = Lng.Line2
        Form1.Label3.Text = Lng.Line3
        Form1.Label4.Text = Lng.Line4
        Form1.Label1.Text = Lng.Line29
        FichierToolStripMenuItem.Text = Lng.Line5
        AffichageToolStripMenuItem.Text = Lng.Line6
        TéléchargerUneSérieDeFichiesSurLeWebToolStripMenuItem.Text = Lng.Line7
        TéléchargerTousLesLiensDansUnFichierToolStripMenuItem.Text = Lng.Line8
        TéléchargerLeCibleDeTousLesLienDansUnPageWebToolStripMenuItem.Text = Lng.Line9
        HelpToolStripMenuItem.Text = Lng.Line10
        AProposToolStripMenuItem.Text = Lng.Line11
        ApropToolStripMenuItem.Text = Lng.Line11
        QuitterToolStripMenuItem.Text = Lng.Line28
        MultiPageLoadingToolStripMenuItem.Text = Lng.Line12
        Me.Text = Lng.Line1
        AttentionToolStripMenuItem.Text = Lng.Line27

        ' Form2 captions come from slots 13 to 17.
        Form2.Text = Lng.Line13
        Form2.Label1.Text = Lng.Line14
        Form2.CheckBox4.Text = Lng.Line15
        Form2.Button1.Text = Lng.Line16
        Form2.Button2.Text = Lng.Line17

        ' Form3 captions come from slots 18 to 23.
        Form3.Text = Lng.Line18
        Form3.Label1.Text = Lng.Line19
        Form3.Label2.Text = Lng.Line20
        Form3.Button1.Text = Lng.Line21
        Form3.Button4.Text = Lng.Line22
        Form3.CheckBox4.Text = Lng.Line23

        ' Slot 24 titles Form4 and slot 25 titles the help window.
        Form4.Text = Lng.Line24
        web.Text = Lng.Line25


    End Sub
    ''' <summary>
    ''' Reassigns every message and caption string for all three languages on each call. Any change
    ''' made to these fields between language switches is therefore overwritten. When a slot is
    ''' assigned twice, the later value is the one kept.
    ''' </summary>
    Public Sub FillLanguiges()
        MsGFr.msg1 = "Ecrire une adresse web dans la zone des adresses"
        MsGFr.msg2 = "Url incorrect ou  fichier  introuvable"
        MsGFr.msg3 = "Le fichier contenant les liens est introuvable"
        MsGFr.msg4 = "Choisir le nom du fichier de source"
        MsGFr.msg5 = "Choisir le nom de dossier que vous voulez enregistrer les fichiers téléchargés dedans"
        MsGFr.msg6 = "Les liens vont être lus appartir du fichier:"
        MsGFr.msg7 = "Et les fichiers Téléchargés vont être enregistrés dans le repértoir:"
        MsGFr.msg8 = "Ecrire quelque texte dans la zone de texte de la boîte de dialogue"
        MsGFr.msg9 = "Attention: vous devez respecter les droits d'auteurs des sites Internet et l'utilisateur assume  toute la responsabilité en cas d'une violation"

        MsGEng.msg1 = "Write a web address in the address zone"
        MsGEng.msg2 = "Url not correct or file not found"
        MsGEng.msg3 = "The file containing the links is not found"
        MsGEng.msg4 = "Select a name to the source file"
        MsGEng.msg5 = "Select a name to the folder you like to save the downloaded files in"
        MsGEng.msg6 = "The links will be read from the file :"
        MsGEng.msg7 = "And then the dounloaded files will be save in the folder:"
        MsGEng.msg8 = "Write some text in the textzone of the save dialogbox (whatever this text)"
        MsGEng.msg9 = "Attention: you have to respect the site authors copyright. The user of this program assume the responsibility in case of violation"

        MsGAr.msg1 = "اكتب عنوان انترنت صحيح في مستطيل العنوان المخصص"
        MsGAr.msg2 = "عنوان غير صحيح أو ملف غير موجود"
        MsGAr.msg3 = "الملف الذي يحوي الروابط غير موجود"
        MsGAr.msg4 = "  اختر اسما لملف المصدر"
        MsGAr.msg5 = "اختر المجلد الذي تريد حفظ الملفات التي سيتم تحميلها ضمنه"
        MsGAr.msg6 = "ستتم قراءة الروابط من ملف"
        MsGAr.msg7 = "سيتم بعد ذلك وضع الملفات التي سيتم تحميلها إلى المجلد"
        MsGAr.msg8 = "اكتب أي نص –مهما كان-في محل اسم ملف الحفظ (لن يكون لهذا النص أي استخدام ولكنه مهم لتحديد المجلد"
        MsGAr.msg9 = "انتبه عليك احترام حقوق مؤلفي صفحات الويب وعليك كمستخدم لهذا البرنامج تقع كامل المسؤولية في حالة الاعتداء على هذه الحقوق"

        LngFr.Line1 = "EASYDOWNLOUDER (c)DR Eng Samir Khaled"
        LngFr.Line2 = "Télécharger"
        LngFr.Line26 = "Stop"
        LngFr.Line3 = "Dossier"
        LngFr.Line4 = " Url (sans le nom du fichier)"
        LngFr.Line5 = "fichier"
        LngFr.Line6 = "utils"
        LngFr.Line7 = "Télécharger Une Série De Fichies Sur Le Web"
        LngFr.Line8 = "Télécharger Tous Les Liens Dans Un Fichier"
        LngFr.Line9 = "Télécharger La Cible De Tous Les Liens D'Un PageWeb"
        LngFr.Line10 = "Aide"
        LngFr.Line11 = "A propos"
        LngFr.Line12 = "Aide"
        LngFr.Line13 = "EASYDOWNLOUDER (c)DR Eng Samir Khaled"
        LngFr.Line13 = "Télécharger la cible de tous les liens d'une page web"
        LngFr.Line14 = "Adresse web"
        LngFr.Line15 = "Définir"
        LngFr.Line16 = "ok"
        LngFr.Line17 = "ok"
        LngFr.Line18 = "Télécharger tous les liens à partir d'un fichier"
        LngFr.Line19 = "Choisir le fichier de source"
        LngFr.Line20 = "Choisir le dossier"
        LngFr.Line21 = "ok"
        LngFr.Line22 = "Commenser le téléchargement"
        LngFr.Line23 = "Définir"
        LngFr.Line24 = "A propos"
        LngFr.Line25 = "EASYDOWNLOUDER (c)DR Eng Samir Khaled"
        LngFr.Line27 = "Attention"
        LngFr.Line28 = "Quitter"
        LngFr.Line29 = "L'adresse web du site que vous en téléchargez les fichiers"

        LngEng.Line1 = "EASYDOWNLOUDER (c)DR Eng Samir Khaled"
        LngEng.Line2 = "download"
        LngEng.Line26 = "Stop"
        LngEng.Line3 = "Folder"
        LngEng.Line4 = " Url (without the file name)"
        LngEng.Line5 = "File"
        LngEng.Line6 = "Tools"
        LngEng.Line7 = "Download a group of files from the web"
        LngEng.Line8 = "Download the target of all the links (located on a file on your device) from the web"
        LngEng.Line9 = "Download the target of all the links of a web page"
        LngEng.Line10 = "Help"
        LngEng.Line11 = "About"
        LngEng.Line12 = "Help"
        LngEng.Line13 = "EASYDOWNLOUDER (c)DR Eng Samir Khaled"
        LngEng.Line13 = "Download the target of all the links of a web page"
        LngEng.Line14 = "Web Address"
        LngEng.Line15 = "Define"
        LngEng.Line16 = "ok"
        LngEng.Line17 = "ok"
        LngEng.Line18 = "Download the target of all the links (located on a file on your device) from the web"
        LngEng.Line19 = "Select the source file"
        LngEng.Line20 = "Select the folder"
        LngEng.Line21 = "ok"
        LngEng.Line22 = "Download"
        LngEng.Line23 = "Define"
        LngEng.Line24 = "About"
        LngEng.Line25 = "EASYDOWNLOUDER (c)DR Eng Samir Khaled"
        LngEng.Line27 = "Attention"
        LngEng.Line28 = "Exit"
        LngEng.Line29 = "The address you download the files from"

        LngAr.Line1 = "EASYDOWNLOUDER (c)DR Eng Samir Khaledالبرنامج كتبه الدكتور سمير خالد"
        LngAr.Line2 = "تحميل"
        LngAr.Line26 = "إيقاف"
        LngAr.Line3 = "مجلد"
        LngAr.Line4 = " عنوان انترنت بدون اسم الملف"
        LngAr.Line5 = "ملف"
        LngAr.Line6 = "أدوات"
        LngAr.Line7 = "حمّل جملة من الملفات من الانترنت"
        LngAr.Line8 = "حمّل الملفات من الانترنت والتي توجد روابطها في ملف على جهازك"
        LngAr.Line9 = "حمّل جميع روابط صفحة انترنت إلى جهازك"
        LngAr.Line10 = "مساعدة"
        LngAr.Line11 = "حول البرنامج"
        LngAr.Line12 = "مساعدة"
        LngAr.Line13 = "EASYDOWNLOUDER (c)DR Eng Samir Khaledالبرنامج كتبه الدكتور سمير خالد"
        LngAr.Line13 = "حمّل جميع روابط صفحة انترنت إلى جهازك"
        LngAr.Line14 = "عنوان انترنت"
        LngAr.Line15 = "عرّف"
        LngAr.Line16 = "موافق"
        LngAr.Line17 = "موافق"
        LngAr.Line18 = "حمّل الملفات من الانترنت والتي توجد روابطها في ملف على جهازك"
        LngAr.Line19 = "اختر الملف المصدري"
        LngAr.Line20 = "اختر المجلد"
        LngAr.Line21 = "موافق"
        LngAr.Line22 = "ابدأ التحميل"
        LngAr.Line23 = "عرّف"
        LngAr.Line24 = "حول البرنامج"
        LngAr.Line25 = "EASYDOWNLOUDER (c)DR Eng Samir Khaledالبرنامج كتبه الدكتور سمير خالد"
        LngAr.Line27 = "انتبه"
        LngAr.Line28 = "إغلاق"
        LngAr.Line29 = "عنوان الموقع الذي يتم التحميل منه"

    End Sub
    ''' <summary>
    ''' The order of steps matters. The sets are filled first, because HLPtOFILE and Langue read
    ''' them. The help file is rewritten only after loading, so startup does not touch the disk or
    ''' the browser. Finally, the chosen set is copied into the defaults and applied. For example,
    ''' ChangeLanguage(1) sets LngDef = LngFr and MsGDef = MsGFr, then applies the French captions.
    ''' </summary>
    Public Sub ChangeLanguage(ByVal ilng As Byte)
        FillLanguiges()
        If bWasLoaded = True Then
            HLPtOFILE(ilng)
        End If
        Select Case ilng
            Case 1
                LngDef = LngFr
                MsGDef = MsGFr
                Langue(LngFr)

            Case 2
                LngDef = LngEng
                MsGDef = MsGEng
                Langue(LngEng)
            Case 3
                LngDef = LngAr
                MsGDef = MsGAr
                Langue(LngAr)
        End Select
    End Sub
    ''' <summary>
    ''' CheckedChanged fires when a button is checked and also when it is cleared. This handler does
    ''' not test RadioButton2.Checked, so it also runs when the button is cleared, and
    ''' ChangeLanguage with its help file rewrite can run more than once per user click.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If bWasLoaded = True Then
            iLanguage = 2
            ChangeLanguage(2)
        End If
    End Sub

    ''' <summary>
    ''' Selects French (code 1) once loading is done. Like the other radio handlers, it runs whether
    ''' the button is being checked or cleared.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If bWasLoaded = True Then
            iLanguage = 1
            ChangeLanguage(1)
        End If
    End Sub

    ''' <summary>
    ''' Selects Arabic (code 3) once loading is done, under the same unconditional CheckedChanged
    ''' behaviour as the other two handlers.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If bWasLoaded = True Then
            iLanguage = 3
            ChangeLanguage(3)
        End If
    End Sub

    ''' <summary>
    ''' Shows the default Form4 instance as an MDI child of this window.
    ''' </summary>
    Private Sub ApropToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ApropToolStripMenuItem.Click
        Form4.MdiParent = Me
        Form4.Show()
    End Sub

    ''' <summary>
    ''' Shows msg9 from the active language set with the Critical icon. Before loading finishes,
    ''' MsGDef may not be filled yet, so the click is ignored.
    ''' </summary>
    Private Sub AttentionToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AttentionToolStripMenuItem.Click
        If bWasLoaded = True Then
            MsgBox(MsGDef.msg9, MsgBoxStyle.Critical)
        End If
    End Sub

    ''' <summary>
    ''' The End statement stops the process at once. Form closing events are not raised, and code in
    ''' Finally blocks does not run for any open window.
    ''' </summary>
    Private Sub QuitterToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles QuitterToolStripMenuItem.Click
        End
    End Sub
End Class
