' Browses pipe-delimited archive files (*.sauv) kept in a folder whose path comes from tx.lire1.
' Matching records are shown one per row in ListBox1, and the form can sort those rows, open one
' in a PageArchive dialog, purge Encours.sauv into a named copy, or delete another archive.
' Button1's caption holds the search state: the radio buttons and init() set it to Valider,
' Rechercher or Voir, and Button1_Click dispatches on that text, so a name search takes two clicks
' (Valider collects first names, Rechercher filters). RechNum, RechNom and voir share compteur as
' a line counter and use Longueur and Longueur2 to build fixed-width rows. Tri and the ListBox1
' handlers split those rows on '|' again, so the row layout and the column indexes they use must
' change together.
Imports System.IO
Public Class Archives

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' tx is the helper that reads the folder path, user level and sort, and writes num.txt. ls
    ''' writes and reloads ListBox1 through a text file.
    ''' </summary>
    Private tx As New textes
    Private ls As New listes
    Private Nom, numéro As String
    Private dater As DateTime
    ''' <summary>
    ''' compteur is shared by RechNum, RechNom and voir as the running line number of the archive
    ''' being scanned.
    ''' </summary>
    Private compteur As Integer = 0
    ''' <summary>
    ''' ligneListe holds the last display row built. Its '|' layout is what Tri and the ListBox1
    ''' handlers parse.
    ''' </summary>
    Private ligneListe As String = Nothing
    Private numero As Integer
    ''' <summary>
    ''' A single PageArchive instance is reused for every row that is opened.
    ''' </summary>
    Private page As New PageArchive
    Private compteur2 As Integer
    ''' <summary>
    ''' init() runs before the lists are filled so that Button1's caption matches the checked radio
    ''' button from the start. The rights check comes last, and any error in this sequence is
    ''' swallowed, leaving the form partly filled.
    ''' </summary>
    Private Sub Archives_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.ListBox1.Items.Clear()
            Me.init()
            Me.ChargeListe()
            Me.ChargeTitre()
            Me.ChargerTri()

            ' GroupBox2 and GroupBox3 are enabled only when NivUtil returns True.
            If NivUtil() = True Then
                Me.GroupBox2.Enabled = True
                Me.GroupBox3.Enabled = True
            Else : Me.GroupBox2.Enabled = False
                Me.GroupBox3.Enabled = False
            End If
        Catch

        End Try

    End Sub
    ''' <summary>
    ''' Fills the sort choices. Button9_Click and Button10_Click compare ComboBox4.Text with these
    ''' exact strings.
    ''' </summary>
    Private Sub ChargerTri()
        Try

            'chargement du tableau de tris
            Me.ComboBox4.Items.Clear()
            ' Renaming a label here without changing both sort handlers makes that choice do
            ' nothing.
            Me.ComboBox4.Items.Add("Nom")
            Me.ComboBox4.Items.Add("Prénom")
            Me.ComboBox4.Items.Add("DDN")
            Me.ComboBox4.Items.Add("Date fait")
            Me.ComboBox4.Items.Add("Numéro")
            Me.ComboBox4.Items.Add("Opérateur")

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Builds the column header as one padded line in ListBox2. Keeping it out of ListBox1 means it
    ''' is never sorted, split or opened like a record row.
    ''' </summary>
    Private Sub ChargeTitre()
        Try
            Dim titre As String
            Me.ListBox2.Items.Clear()
            ' titre starts as Nothing; VB's & treats Nothing as an empty string, so the first call
            ' simply yields the padded "Nom".
            titre = titre & Longueur("Nom", 30)
            titre = titre & Longueur("Prénom", 24)
            titre = titre & Longueur("Née le", 17)
            titre = titre & Longueur("Résultats en %", 30)
            titre = titre & Longueur("Date", 16)
            titre = titre & Longueur("Numéro", 27)
            titre = titre & Longueur("Opérateur", 15)
            Me.ListBox2.Items.Add(titre)
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' ComboBox2 gets every .sauv archive, Encours included, as a search source. ComboBox3 gets all
    ''' of them except Encours, so Encours can never be chosen for deletion with Button5.
    ''' </summary>
    Private Sub ChargeListe()
        Try
            ' These are re-enabled first because a previous call may have disabled them when no
            ' archive existed.
            Me.ComboBox3.Enabled = True
            Me.Button5.Enabled = True

            Me.ComboBox2.Items.Clear()
            Me.ComboBox3.Items.Clear()
            Dim nomfichier, nomdossier As String
            Dim fi As FileInfo

            ' Combining the folder with Encours.sauv and taking DirectoryName yields the folder
            ' that is listed.
            Dim dossier As String = tx.lire1("C:\LAM500\Sauv")
            fi = New FileInfo(Path.Combine(dossier, "Encours.sauv"))
            nomdossier = fi.DirectoryName

            For Each nomfichier In Directory.GetFiles(nomdossier)
                If Path.GetExtension(nomfichier) = ".sauv" Then
                    ' The current archive is added only to ComboBox2; named archives go to both
                    ' combos.
                    If (Path.GetFileNameWithoutExtension(nomfichier) = "Encours") Then
                        Me.ComboBox2.Items.Add("Encours")
                    Else
                        Me.ComboBox2.Items.Add(Path.GetFileNameWithoutExtension(nomfichier))
                        Me.ComboBox3.Items.Add(Path.GetFileNameWithoutExtension(nomfichier))
                    End If
                End If
            Next
            ' Encours is the default source for searches.
            Me.ComboBox2.Text = "Encours"
            ' Items(0) throws when no archive other than Encours exists; the catch then handles
            ' that case.
            Me.ComboBox3.Text = Me.ComboBox3.Items(0)
        Catch
            ' An empty ComboBox3 is treated as the normal "nothing to delete" case, which disables
            ' deletion. Any other error is reported instead.
            If Me.ComboBox3.Items.Count = 0 Then
                Me.ComboBox3.Enabled = False
                Me.Button5.Enabled = False
            Else : MessageBox.Show("Erreur de chargement des listes", "Attention")
            End If

        End Try
    End Sub
    ''' <summary>
    ''' Pads mot with trailing spaces or truncates it to exactly nombre characters, for example
    ''' ("Nom", 5) gives "Nom  " and ("Dupontel", 5) gives "Dupon". A Nothing word throws, shows the
    ''' message and returns Nothing.
    ''' </summary>
    Private Function Longueur(ByVal mot As String, ByVal nombre As Integer) As String
        Dim i, j As Integer
        Dim autres As String

        Try
            ' A word already exactly nombre long goes to Substring and comes back unchanged.
            If (mot.Length < nombre) Then
                j = nombre - mot.Length
                For i = 1 To j
                    autres = autres & " "
                Next
                Longueur = mot & autres
            Else : Longueur = mot.Substring(0, nombre)
            End If
        Catch
            MessageBox.Show("Erreur de calcul de longueur", "Attention")
        End Try
    End Function
    ''' <summary>
    ''' Left-pads with zeros to nombre characters, for example ("7", 3) gives "007" and ("", 3)
    ''' gives "000". Longer values are returned untouched, so "1234" stays four characters wide.
    ''' </summary>
    Private Function Longueur2(ByVal mot As String, ByVal nombre As Integer) As String
        Dim i, j As Integer
        Dim autres As String

        Try
            If (mot.Length < nombre) Then
                j = nombre - mot.Length
                For i = 1 To j
                    autres = autres & "0"
                Next
                Longueur2 = autres & mot
            Else : Longueur2 = mot
            End If
        Catch
        End Try
    End Function
    ''' <summary>
    ''' Returns the full path of the first file in the archive folder whose name without extension
    ''' equals nom, whatever its extension. When nothing matches it returns Nothing, and
    ''' File.Exists(Nothing) is False, so callers skip their scan.
    ''' </summary>
    Private Function base(ByVal nom As String) As String
        Try
            Dim nomfichier, nomdossier As String
            Dim fi As FileInfo
            Dim dossier As String = Path.Combine(tx.lire1("C:\LAM500\Sauv"), "Encours.sauv")
            fi = New FileInfo(dossier)
            nomdossier = fi.DirectoryName
            For Each nomfichier In Directory.GetFiles(nomdossier)
                ' The comparison ignores the extension, so a non-.sauv file with the same base
                ' name can be returned if it is listed first.
                If (Path.GetFileNameWithoutExtension(nomfichier) = nom) Then
                    base = Path.GetFullPath(nomfichier)
                    Exit Function
                End If
            Next
        Catch
            MessageBox.Show("Erreur de recherche de base", "Attention")
        End Try
    End Function
    ''' <summary>
    ''' Returns True only when tx.mot(2, ...) reads "Total". Any other value, or an exception,
    ''' leaves the Boolean default False.
    ''' </summary>
    Private Function NivUtil() As Boolean
        Try
            If tx.mot(2, "C:\LAM500\UT.db") = "Total" Then
                NivUtil = True
            Else : NivUtil = False
            End If
        Catch

        End Try
    End Function
    ''' <summary>
    ''' Lists records whose field 1 equals the TextBox1 text exactly and whose field 0 date is on or
    ''' after the picker's day. An empty TextBox1 therefore matches records with an empty field 1.
    ''' </summary>
    Private Sub RechNum()
        ' The channel is taken before Try so that the catch can close it.
        Dim canal As Integer = FreeFile()
        Try 'recherche de l'archivage par rapport au numéro de tube
            numéro = TextBox1.Text
            ' The scan targets the archive chosen in ComboBox2.
            Dim ouvrebase As String = base(Me.ComboBox2.Text)

            Dim ligne, middle As String
            Dim champs As String()
            Dim sep(0) As Char : sep(0) = "|"

            If File.Exists(ouvrebase) = True Then
                FileOpen(canal, ouvrebase, OpenMode.Input)
                While Not (EOF(canal))

                    ligne = LineInput(canal)
                    ' compteur counts every line read, matching or not, so the number at the end
                    ' of a row is the record's 1-based line in the archive file. init() sets it
                    ' back to 0 after each pass, the catch included; without that reset the next
                    ' scan would continue from the previous total.
                    compteur += 1
                    champs = ligne.Split(sep)
                    ' Records with more than 23 fields carry the extra result fields 19, 21 and 23
                    ' and keep the operator in field 26; shorter ones keep it in field 22. The
                    ' short branch reads up to field 22, so a line with fewer than 23 fields, a
                    ' blank line included, raises an error and the catch ends the scan, closing
                    ' the file.
                    If champs.Length > 23 Then
                        ' Field 0, written as short-date text, is compared as a date with the
                        ' picker's day.
                        If (champs(1) = numéro And CDate(champs(0)) >= DateTimePicker1.Value.Date) Then
                            ' The row is marked "*" as soon as field 20 differs from "^^^^" or any
                            ' checked odd field differs from "?". For example, field 13 = "12"
                            ' gives "*".
                            If (champs(20) <> "^^^^" Or champs(13) <> "?" Or champs(15) <> "?" Or champs(17) <> "?" Or champs(19) <> "?" Or champs(21) <> "?" Or champs(23) <> "?") Then
                                middle = "*"
                            Else : middle = " "
                            End If
                            ' Once split on '|', the row gives 12 columns: 0 name plus marker, 1
                            ' first name, 2 date joined from fields 4 to 6, 3 to 7 the zero-padded
                            ' results, 8 field 0, 9 field 1, 10 operator, 11 spaces then compteur.
                            ' Tri uses indexes 0, 1, 2, 8, 9 and 10, and the ListBox1 handlers
                            ' read index 11.
                            ligneListe = Longueur(champs(2), 21) & " " & middle & "| " & Longueur(champs(3), 15) & " | " & champs(4) & "/" & champs(5) & "/" & champs(6) & " | " & Longueur2(champs(7), 3) & " | " & Longueur2(champs(8), 3) & " | " & Longueur2(champs(9), 3) & " | " & Longueur2(champs(10), 3) & " | " & Longueur2(champs(11), 3) & " | " & champs(0) & " | " & Longueur(champs(1), 21) & "|" & Longueur(champs(26), 14) & "|    " & compteur.ToString
                            Me.ListBox1.Items.Add(ligneListe)
                        End If
                    Else
                        If (champs(1) = numéro And CDate(champs(0)) >= DateTimePicker1.Value.Date) Then
                            If (champs(20) <> "^^^^" Or champs(13) <> "?" Or champs(15) <> "?" Or champs(17) <> "?") Then
                                middle = "*"
                            Else : middle = " "
                            End If
                            ' Same row as the long layout, except that the operator column is
                            ' taken from field 22.
                            ligneListe = Longueur(champs(2), 21) & " " & middle & "| " & Longueur(champs(3), 15) & " | " & champs(4) & "/" & champs(5) & "/" & champs(6) & " | " & Longueur2(champs(7), 3) & " | " & Longueur2(champs(8), 3) & " | " & Longueur2(champs(9), 3) & " | " & Longueur2(champs(10), 3) & " | " & Longueur2(champs(11), 3) & " | " & champs(0) & " | " & Longueur(champs(1), 21) & "|" & Longueur(champs(22), 14) & "|    " & compteur.ToString
                            Me.ListBox1.Items.Add(ligneListe)
                        End If
                    End If
                End While

                FileClose(canal)
                ' init() also clears TextBox1, hides ComboBox1 and resets the picker. The rows
                ' already added to ListBox1 remain.
                init()
            End If

            ' This also runs when base found no file, because the list is still empty in that
            ' case.
            If Me.ListBox1.Items.Count = 0 Then
                MessageBox.Show("Pas de correspondance trouvée dans la base", "Attention")
            End If

        Catch
            FileClose(canal)
            init()
            MessageBox.Show("Erreur de recherche par numéro", "Attention")
        End Try
    End Sub
    ''' <summary>
    ''' Lists records whose name starts with TextBox1 ignoring case, whose date is on or after the
    ''' picker's day, and whose field 3 equals ComboBox1.Text, the first name picked after Valider.
    ''' For example, "du" matches DUPONT and Durand.
    ''' </summary>
    Private Sub RechNom()
        Dim canal As Integer = FreeFile()
        Try 'recheche de l'archivage par rapport au nom
            Nom = TextBox1.Text

            Dim ouvrebase As String = base(Me.ComboBox2.Text)
            Dim ligne, middle As String
            Dim champs As String()
            Dim sep(0) As Char : sep(0) = "|"

            If File.Exists(ouvrebase) = True Then
                FileOpen(canal, ouvrebase, OpenMode.Input)
                While Not (EOF(canal))

                    ligne = LineInput(canal)
                    compteur += 1
                    champs = ligne.Split(sep)
                    If champs.Length > 23 Then
                        If (champs(2).ToUpper.StartsWith(Nom.ToUpper) And CDate(champs(0)) >= DateTimePicker1.Value.Date And champs(3) = ComboBox1.Text) Then
                            If (champs(20) <> "^^^^" Or champs(13) <> "?" Or champs(15) <> "?" Or champs(17) <> "?" Or champs(19) <> "?" Or champs(21) <> "?" Or champs(23) <> "?") Then
                                middle = "*"
                            Else : middle = " "
                            End If
                            ligneListe = Longueur(champs(2), 21) & " " & middle & "| " & Longueur(champs(3), 15) & " | " & champs(4) & "/" & champs(5) & "/" & champs(6) & " | " & Longueur2(champs(7), 3) & " | " & Longueur2(champs(8), 3) & " | " & Longueur2(champs(9), 3) & " | " & Longueur2(champs(10), 3) & " | " & Longueur2(champs(11), 3) & " | " & champs(0) & " | " & Longueur(champs(1), 21) & "|" & Longueur(champs(26), 14) & "|    " & compteur.ToString
                            ' The row format is the same as in RechNum, so Tri and the ListBox1
                            ' handlers read it the same way.
                            Me.ListBox1.Items.Add(ligneListe)
                        End If
                    Else : If (champs(2).ToUpper.StartsWith(Nom.ToUpper) And CDate(champs(0)) >= DateTimePicker1.Value.Date And champs(3) = ComboBox1.Text) Then
                            If (champs(20) <> "^^^^" Or champs(13) <> "?" Or champs(15) <> "?" Or champs(17) <> "?") Then
                                middle = "*"
                            Else : middle = " "
                            End If
                            ligneListe = Longueur(champs(2), 21) & " " & middle & "| " & Longueur(champs(3), 15) & " | " & champs(4) & "/" & champs(5) & "/" & champs(6) & " | " & Longueur2(champs(7), 3) & " | " & Longueur2(champs(8), 3) & " | " & Longueur2(champs(9), 3) & " | " & Longueur2(champs(10), 3) & " | " & Longueur2(champs(11), 3) & " | " & champs(0) & " | " & Longueur(champs(1), 21) & "|" & Longueur(champs(22), 14) & "|    " & compteur.ToString
                            Me.ListBox1.Items.Add(ligneListe)

                        End If
                    End If
                End While

                FileClose(canal)
                ' init() sets the caption from the checked radio button, and init2 then forces
                ' Valider, so the next click restarts with the first-name step.
                init()
                init2()
            End If
        Catch
            FileClose(canal)
            init()
            MessageBox.Show("Erreur de recherche par nom", "Attention")
        End Try
    End Sub
    ''' <summary>
    ''' Resets the search inputs and sets Button1's caption from the checked radio button. That way,
    ''' whichever handler ran last, the caption matches the selected mode.
    ''' </summary>
    Private Sub init()
        Try
            Me.ComboBox1.Items.Clear()
            Me.ComboBox1.Visible = False
            Me.TextBox1.Text = Nothing
            ' The picker defaults to now, so searches initially show only records dated today or
            ' later until the date is moved back.
            Me.DateTimePicker1.Value = Now
            Me.compteur = 0
            If Me.RadioButton1.Checked = True Then
                Button1.Text = "Valider"
            End If
            If Me.RadioButton2.Checked = True Then
                Button1.Text = "Rechercher"
            End If
            If Me.RadioButton3.Checked = True Then
                Button1.Text = "Voir"
            End If
        Catch

        End Try
    End Sub
    Private Sub init2()
        Button1.Text = "Valider"
    End Sub
    ''' <summary>
    ''' Lists every record of the chosen archive, with no filter on number, name or date. Unlike the
    ''' searches, it clears ListBox1 itself.
    ''' </summary>
    Private Sub voir()
        Dim canal As Integer = FreeFile()
        Try
            ListBox1.Items.Clear()
            numéro = TextBox1.Text

            Dim ouvrebase As String = base(Me.ComboBox2.Text)
            Dim ligne, middle As String
            Dim champs As String()
            Dim sep(0) As Char : sep(0) = "|"

            If File.Exists(ouvrebase) = True Then

                FileOpen(canal, ouvrebase, OpenMode.Input)
                While Not (EOF(canal))

                    ligne = LineInput(canal)
                    compteur += 1
                    champs = ligne.Split(sep)
                    ' The layout is chosen by field count exactly as in RechNum, and a line that
                    ' is too short ends the listing in the catch.
                    If champs.Length > 23 Then
                        If (champs(20) <> "^^^^" Or champs(13) <> "?" Or champs(15) <> "?" Or champs(17) <> "?" Or champs(19) <> "?" Or champs(21) <> "?" Or champs(23) <> "?") Then
                            middle = "*"
                        Else : middle = " "
                        End If
                        ligneListe = Longueur(champs(2), 21) & " " & middle & "| " & Longueur(champs(3), 15) & " | " & champs(4) & "/" & champs(5) & "/" & champs(6) & " | " & Longueur2(champs(7), 3) & " | " & Longueur2(champs(8), 3) & " | " & Longueur2(champs(9), 3) & " | " & Longueur2(champs(10), 3) & " | " & Longueur2(champs(11), 3) & " | " & champs(0) & " | " & Longueur(champs(1), 21) & "|" & Longueur(champs(26), 14) & "|    " & compteur.ToString
                        Me.ListBox1.Items.Add(ligneListe)
                    Else
                        If (champs(20) <> "^^^^" Or champs(13) <> "?" Or champs(15) <> "?" Or champs(17) <> "?") Then
                            middle = "*"
                        Else : middle = " "
                        End If
                        ligneListe = Longueur(champs(2), 21) & " " & middle & "| " & Longueur(champs(3), 15) & " | " & champs(4) & "/" & champs(5) & "/" & champs(6) & " | " & Longueur2(champs(7), 3) & " | " & Longueur2(champs(8), 3) & " | " & Longueur2(champs(9), 3) & " | " & Longueur2(champs(10), 3) & " | " & Longueur2(champs(11), 3) & " | " & champs(0) & " | " & Longueur(champs(1), 21) & "|" & Longueur(champs(22), 14) & "|    " & compteur.ToString
                        Me.ListBox1.Items.Add(ligneListe)

                    End If
                End While

                FileClose(canal)
                init()
            End If

            If Me.ListBox1.Items.Count = 0 Then
                MessageBox.Show("Base de donnée vide", "Attention")
            End If
        Catch
            FileClose(canal)
            init()
            MessageBox.Show("Erreur de chargement", "Attention")
        End Try
    End Sub
    ''' <summary>
    ''' Champ is a column index of the display row, not of the archive record, and sens is 1 from
    ''' Button9 or -1 from Button10. The rows make a round trip through a fixed temp file: written
    ''' by ls, sorted by tx.trierFichier on '|', then reloaded.
    ''' </summary>
    Private Sub Tri(ByVal Champ As Integer, ByVal sens As Integer)
        Dim out As String = "C:\LAM500\tampon.txt"

        ' With zero or one row nothing is sorted; the progress bar is simply hidden.
        If (Me.ListBox1.Items.Count > 1) Then
            Me.ProgressBar1.Visible = True
            Me.ProgressBar1.Value = 0

            If File.Exists(out) = True Then 'si le fichier existe on le tue
                Kill(out)
                Me.ProgressBar1.Value = 10
            End If
            ' Exceptions from these helper calls are not caught here; they reach the swallowing
            ' catch in Button9_Click or Button10_Click.
            ls.ecritureListe(out, Me.ListBox1) 'on rentre toutes les lignes dans un fichier texte
            Me.ProgressBar1.Value = 30
            tx.trierFichier(out, Champ, "|", sens) 'on trie le fichier
            Me.ProgressBar1.Value = 80
            ls.chargementListe(out, Me.ListBox1) 'on remet le fichier dans le tbleau
            Me.ProgressBar1.Value = 90
            ' The temp file is removed after reloading, so it exists only during a sort.
            Kill(out)
            Me.ProgressBar1.Value = 100
        End If

        Me.ProgressBar1.Visible = False
        Me.ProgressBar1.Value = 0
    End Sub


    ''' <summary>
    ''' CheckedChanged fires for the button losing its check as well as the one gaining it. The
    ''' caption set here is then corrected by init() from the actual checked state.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        Try
            Button1.Text = "Rechercher"
            TextBox1.Visible = True
            ListBox1.Items.Clear()
            Me.init()
        Catch
        End Try
    End Sub
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        Try
            Button1.Text = "Valider"
            TextBox1.Visible = True
            ListBox1.Items.Clear()
            Me.init()
        Catch
        End Try
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Dispatches on Button1's caption. Only the Valider branch opens a file with this channel;
    ''' RechNum, RechNom and voir take their own.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim canal As Integer = FreeFile()
        Try
            ' RadioButton2 runs the number search and RadioButton1 runs the second step of the
            ' name search.
            If (Button1.Text = "Rechercher") Then 'recherche de l'archivage
                ComboBox1.Items.Clear()
                Me.ComboBox1.Visible = False
                ListBox1.Items.Clear()
                If RadioButton2.Checked = True Then
                    Call RechNum()
                End If
                If RadioButton1.Checked = True Then
                    Call RechNom()
                End If
                ' After a name search, the caption goes back to Valider so that the next click
                ' collects first names again.
                If RadioButton1.Checked = True Then
                    Button1.Text = "Valider"
                End If
            Else
                ' First step of the name search: collects the distinct field 3 values of records
                ' whose field 2 starts with the typed name.
                If (Button1.Text = "Valider") Then
                    ComboBox1.Items.Clear()
                    ComboBox1.Text = Nothing
                    Nom = TextBox1.Text
                    Dim ouvrebase As String = base(Me.ComboBox2.Text)

                    Dim ligne As String
                    Dim champs As String()
                    Dim sep(0) As Char : sep(0) = "|"

                    ' In VB, a string compared with Nothing is compared with "", so an empty
                    ' TextBox1 skips the scan.
                    If TextBox1.Text <> Nothing Then

                        If File.Exists(ouvrebase) = True Then
                            FileOpen(canal, ouvrebase, OpenMode.Input)
                            While Not (EOF(canal))

                                ligne = LineInput(canal)
                                champs = ligne.Split(sep)
                                ' Only fields 2 and 3 are read here, so this step accepts lines in
                                ' either layout; the name match is a case-insensitive prefix. A
                                ' shorter line ends the step in the catch, which closes the file.
                                If (champs(2).ToUpper.StartsWith(Nom.ToUpper)) Then
                                    Dim mot As String = champs(3)
                                    ' Contains keeps each first name once, so two records of the
                                    ' same person add a single item.
                                    If Not (Me.ComboBox1.Items.Contains(mot)) Then
                                        Me.ComboBox1.Items.Add(mot)
                                    End If
                                End If
                            End While

                            FileClose(canal)
                            Try
                                ' The first name found is preselected, so Rechercher filters on it
                                ' unless another one is picked.
                                If Me.ComboBox1.Items.Count <> 0 Then
                                    Me.ComboBox1.Text = Me.ComboBox1.Items(0)
                                Else
                                    If ComboBox1.Items.Count = 0 Then
                                        MessageBox.Show("Pas de correspondance trouvée dans la base", "Attention")
                                    End If
                                End If
                            Catch

                            End Try

                        End If
                    End If
                    ' Only when at least one first name was found does the combo appear and the
                    ' caption move to Rechercher; otherwise it stays Valider.
                    If Me.ComboBox1.Items.Count > 0 Then
                        Me.ComboBox1.Visible = True
                        Button1.Text = "Rechercher"
                    End If

                Else
                    ' Voir mode lists the whole archive through voir().
                    If (Button1.Text = "Voir") Then
                        Call voir()
                    End If
                End If
            End If
        Catch
            FileClose(canal)
        End Try
    End Sub
    ''' <summary>
    ''' Purges the current archive: Encours.sauv is copied to a new archive named by TextBox2, then
    ''' replaced by an empty file, and the archive lists are reloaded.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            Dim src As String
            Dim dest As String
            Dim dossier As String = tx.lire1("C:\LAM500\Sauv")
            src = Path.Combine(dossier, "Encours.sauv")
            dest = Path.Combine(dossier, Me.TextBox2.Text & ".sauv")

            ' dest is already built, but nothing touches it before this check and the existence
            ' check.
            If (Me.TextBox2.Text = Nothing) Then
                MessageBox.Show("choisissez un nom de sauvegarde !", "attention")
                Exit Sub
            End If

            ' An existing name is refused with a message; File.Copy would otherwise throw without
            ' overwriting.
            If File.Exists(dest) = True Then
                MessageBox.Show("Le nom de sauvegarde existe déjà !", "attention")
                Me.TextBox2.Text = Nothing
                Exit Sub
            End If
            ' The copy comes before Kill, so a failed copy reaches the catch with Encours.sauv
            ' still intact.
            File.Copy(src, dest)
            Kill(src)
            ' Close releases the handle opened by File.Create, so later scans and purges can open
            ' the new empty file.
            File.Create(src).Close()
            MessageBox.Show("Epuration effectuée !", "attention")
            Me.TextBox2.Text = Nothing
            Me.ChargeListe()

        Catch
            MessageBox.Show("Erreur d'épuration", "Attention")
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the archive named in ComboBox3 after a Yes/No confirmation, then reloads both
    ''' combos.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            Dim src As String
            Dim dossier As String = tx.lire1("C:\LAM500\Sauv")
            src = Path.Combine(dossier, Me.ComboBox3.Text & ".sauv")

            If (Me.ComboBox3.Text = Nothing) Then
                MessageBox.Show("Choisissez une base à supprimer", "Attention")
                Exit Sub
            End If

            ' Only names present in ComboBox3's items are accepted. This rejects typed names and
            ' Encours, which ChargeListe never adds there.
            If Me.ComboBox3.Items.Contains(Me.ComboBox3.Text) = False Then
                MessageBox.Show("Choisissez une base existante !", "Attention")
                Me.ComboBox3.Text = Nothing
                Exit Sub
            Else 'suppression de la base
                If MessageBox.Show("Etes-vous certain de vouloir supprimer cette base ?", "Attention", MessageBoxButtons.YesNo) = DialogResult.No Then
                    MessageBox.Show("Aucune suppression effectuée", "Attention")
                    Me.ComboBox3.Text = Nothing
                Else
                    Kill(src)
                    MessageBox.Show("suppression effectuée", "Attention")
                    Me.ComboBox3.Text = Nothing
                    Me.ChargeListe()

                End If

            End If

        Catch
            MessageBox.Show("Erreur de suppression", "Attention")
        End Try
    End Sub

    ''' <summary>
    ''' Maps the sort label to a display column: Nom 0, Prénom 1, DDN 2, Date fait 8, Numéro 9,
    ''' Opérateur 10. Any other text sorts nothing.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Try
            If Me.ComboBox4.Text = "Nom" Then
                Me.Tri(0, 1)
            End If

            If Me.ComboBox4.Text = "Prénom" Then
                Me.Tri(1, 1)
            End If

            If Me.ComboBox4.Text = "DDN" Then
                Me.Tri(2, 1)
            End If
            If Me.ComboBox4.Text = "Date fait" Then 'la date de l'appel
                Me.Tri(8, 1)
            End If

            If Me.ComboBox4.Text = "Numéro" Then 'numéro de tube
                Me.Tri(9, 1)
            End If

            If Me.ComboBox4.Text = "Opérateur" Then 'Opérateur
                Me.Tri(10, 1)
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Uses the same label-to-column mapping as Button9_Click, but passes -1 as the direction.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Try
            If Me.ComboBox4.Text = "Nom" Then
                Me.Tri(0, -1)
            End If

            If Me.ComboBox4.Text = "Prénom" Then
                Me.Tri(1, -1)
            End If

            If Me.ComboBox4.Text = "DDN" Then
                Me.Tri(2, -1)
            End If

            If Me.ComboBox4.Text = "Date fait" Then 'la date de l'appel
                Me.Tri(8, -1)
            End If

            If Me.ComboBox4.Text = "Numéro" Then 'numéro de tube
                Me.Tri(9, -1)
            End If

            If Me.ComboBox4.Text = "Opérateur" Then 'Opérateur
                Me.Tri(10, -1)
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' View mode needs no input, so TextBox1 is hidden and the caption is set to Voir.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        Try
            TextBox1.Visible = False
            Button1.Text = "Voir"
            ListBox1.Items.Clear()
            Me.init()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Opens the selected record. Its archive line number and archive path are written as
    ''' "num|path" to num.txt for the PageArchive dialog.
    ''' </summary>
    Private Sub ListBox1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        Try
            Dim ligne As String = Me.ListBox1.SelectedItem
            Dim num As Integer
            Dim Str(0) As Char : Str(0) = "|"
            Dim strings() As String = ligne.Split(Str)
            ' Index 11 of the split row is spaces followed by compteur. CInt skips the leading
            ' spaces, so "    42" gives 42.
            num = CInt(strings(11))
            'ecriture dans un nouveau fichier texte du numero du tube et le nom avec le chemin du fichier à ouvrir
            Dim base As String = Me.base(Me.ComboBox2.Text)
            ' num.txt is a relative path and lives only while the modal dialog is open; it is
            ' deleted as soon as ShowDialog returns.
            tx.ecrirenouveau("num.txt", num & "|" & base)

            page.ShowDialog()
            System.IO.File.Delete("num.txt")
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Any change to TextBox1, including init() clearing it, hides the first-name list.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Me.ComboBox2.Visible = True
        Me.ComboBox1.Visible = False

    End Sub

    ''' <summary>
    ''' Does the same as the double-click handler, so selecting a row already opens the dialog. When
    ''' ListBox1 is cleared, SelectedItem is Nothing, Split throws, and the catch ensures nothing
    ''' opens.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Try
            Dim ligne As String = Me.ListBox1.SelectedItem
            Dim num As Integer
            Dim Str(0) As Char : Str(0) = "|"
            Dim strings() As String = ligne.Split(Str)
            num = CInt(strings(11))
            'ecriture dans un nouveau fichier texte du numero du tube et le nom avec le chemin du fichier à ouvrir
            Dim base As String = Me.base(Me.ComboBox2.Text)

            tx.ecrirenouveau("num.txt", num & "|" & base)
            page.ShowDialog()
            System.IO.File.Delete("num.txt")
        Catch

        End Try
    End Sub


End Class
