' Runs a counting screen. After a startup dialog accepts the user, initialisation reads the key
' letters and the count threshold NB from files, zeroes the class-level counters and labels, and
' fills six cell lists; it must run before key presses are handled, since it sets the key codes
' and NB. Each of eight main keys raises its own counter and the total T, while three extra keys
' raise only their own. Every press goes through addition, which shows T, plays a sound at set
' totals and, once T reaches NB, shows each counter as a rounded percentage of T. Timer1 reopens
' the cell dialog when T has not moved between two ticks, and menu dialogs restart it through
' ReInitTimer.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The form sets itself up only when clef.Essai is True after the startup dialog; otherwise it
    ''' closes before any counter, timer or file is touched.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Try
            '**************************************************************************************************
            'Seul un code client ( numeric) peut lancer le logiciel ..pour rendre le lgiciel payant 

            clef.ShowDialog()

            'Il faut choisir les 3 touches à comper , compter 3 touches , et choisir un lamdax 
            If clef.Essai = True Then

                ' The cell dialog runs before initialisation, which then reads UT.db into Label27.
                COD.ShowDialog() 'sélectioner la cellule

                initialisation(0)
                ' Start enables the timer here even when initialisation found no time file and
                ' disabled it.
                Timer1.Start()
                ' SauvAn is called only from here, so the yearly backup rotation happens only when
                ' the form loads on the first day of the year.
                SauvAn() 'sauvegarde automatique

                ' Labels 38 to 45 start hidden; MenuItem1_Click hides them again and zeroes their
                ' text, which initialisation does not do.
                Label38.Visible = False
                Label39.Visible = False
                Label40.Visible = False
                Label41.Visible = False
                Label42.Visible = False
                Label43.Visible = False
                Label44.Visible = False
                Label45.Visible = False

                ' listeAttente.db is removed at each accepted start, so its content does not carry
                ' over from one run to the next.
                If IO.File.Exists("C:\LAM500\listeAttente.db") Then IO.File.Delete("C:\LAM500\listeAttente.db")
                Label50.Text = "2.01"
            Else
                Close()
            End If
        Catch ex As Exception
            ' A failure anywhere in the dialogs or setup only shows this message, and the form
            ' stays open with whatever steps had already run.
            MessageBox.Show("Erreur de chargement de la page", "Attention", MessageBoxButtons.OK)
            Exit Sub
        End Try


    End Sub

    ''' <summary>
    ''' Rebuilds the counting state from files: the key codes and NB from the letters file, the idle
    ''' interval from the time file, and a results file with no old content. With ordre 0 it also
    ''' reloads the six cell lists; any other value leaves the lists as they are.
    ''' </summary>
    Private Sub initialisation(ByVal ordre As Integer)

        Try
            Dim ch1 As String, chtemp1 As String

            'les lettres

            ch1 = tx.lire1("C:\LAM500\lettres.dat")
            ' Spaces are removed first, so the letters file may separate keys with spaces. The
            ' first eight remaining characters are the main keys, in the order A, B, C, D, F, G,
            ' H, I. A file with fewer than eight characters makes Chars throw and ends setup in
            ' the Catch.
            chtemp1 = ch1.Replace(" ", "")
            A = Asc(chtemp1.Chars(0))
            B = Asc(chtemp1.Chars(1))
            C = Asc(chtemp1.Chars(2))
            D = Asc(chtemp1.Chars(3))
            F = Asc(chtemp1.Chars(4))
            G = Asc(chtemp1.Chars(5))
            H = Asc(chtemp1.Chars(6))
            I = Asc(chtemp1.Chars(7))

            ' The split depends only on length. Eight letters followed by 50 (length 10) give NB
            ' "50" and no extra keys, while eight letters, three extra letters and 50 (length 13)
            ' set O, P, Q and give NB "50". After only eight letters, a count of three or more
            ' digits has its first three digits taken as extra keys.
            If chtemp1.Length > 10 Then

                O = Asc(chtemp1.Chars(8))
                P = Asc(chtemp1.Chars(9))
                Q = Asc(chtemp1.Chars(10))
                NB = chtemp1.Remove(0, 11)
            Else
                ' NB is kept as text and parsed with Integer.Parse each time addition uses it.
                NB = chtemp1.Remove(0, 8)

            End If

            Label20.Text = Chr(A)
            Label21.Text = Chr(B)
            Label22.Text = Chr(C)
            Label23.Text = Chr(D)
            Label24.Text = Chr(F)
            Label34.Text = Chr(G)
            Label35.Text = Chr(H)
            Label36.Text = Chr(I)

            ' The extra keys are kept only as label text, because O, P and Q are set back to 0
            ' below; Form1_KeyPress matches against these labels. With no extra keys, O, P and Q
            ' still hold their values from before this call.
            Label58.Text = Chr(O)
            Label59.Text = Chr(P)
            Label60.Text = Chr(Q)

            ' All counts restart from zero. W, X, Y, Z, U, J, K and L belong to the main keys, T
            ' is their total, and R, S and V belong to the extra keys.
            W = 0
            Z = 0
            X = 0
            Y = 0
            T = 0
            U = 0

            J = 0
            K = 0
            L = 0
            O = 0
            P = 0
            Q = 0
            R = 0
            S = 0
            V = 0


            Label2.Text = "0"
            Label4.Text = "0"
            Label6.Text = "0"
            Label8.Text = "0"
            Label9.Text = "0"

            Label17.Text = "0"
            Label28.Text = "0"
            Label29.Text = "0"
            Label32.Text = "0"

            Label52.Text = "0"
            Label53.Text = "0"
            Label54.Text = "0"

            ' Button3 and the percentage labels come back in addition once T reaches NB; Button8
            ' comes back on any counted key press.
            Label11.Visible = False
            Label12.Visible = False
            Label13.Visible = False
            Label14.Visible = False
            Label15.Visible = False
            Label18.Visible = False
            Label30.Visible = False
            Label31.Visible = False
            Label33.Visible = False
            Button3.Visible = False
            Button8.Visible = False

            Label61.Visible = False
            Label62.Visible = False
            Label63.Visible = False
            ' Label27 is refreshed from UT.db here and again after each cell dialog.
            Label27.Text = tx.mot(0, "C:\LAM500\UT.db")

            PictureBox6.Visible = False
            Label26.Visible = False

            ' chargeListe leaves each list on -Aucune-, so a call with ordre 0 drops the cells
            ' chosen before.
            If ordre = 0 Then
                chargeListe(ComboBox1)
                chargeListe(ComboBox2)
                chargeListe(ComboBox3)
                chargeListe(ComboBox4)
                chargeListe(ComboBox5)
                chargeListe(ComboBox6)
            End If

            Button2.Visible = False
            Button1.Visible = True


            ' Without the time file the timer is disabled and compte keeps its previous value,
            ' which ReInitTimer later reuses. The interval text is converted implicitly to an
            ' Integer.
            If IO.File.Exists("C:\LAM500\time") = True Then
                Timer1.Enabled = True
                Timer1.Interval = tx.lire1("C:\LAM500\time")
                compte = Timer1.Interval
            Else
                Timer1.Enabled = False
            End If

            'fichier pour coller les resultats
            If IO.File.Exists("C:\LAM500\res.txt") Then Kill("C:\LAM500\res.txt")
            ' res.txt is deleted before tx.creer runs, so results from the previous session are
            ' not kept in it.
            tx.creer("C:\LAM500\res.txt")
            '**************************************************************
        Catch
            ' Any failure stops setup at the failing step; the steps after it, such as the timer
            ' and res.txt, do not run.
            MessageBox.Show("Erreur d'initialisation", "Attention", MessageBoxButtons.OK)
            Exit Sub
        End Try

    End Sub


    ''' <summary>
    ''' Called after every counted key with the current T. It writes T to Label9, which Timer1_Tick
    ''' reads back to detect an idle period, plays a sound at set totals and refreshes the
    ''' percentages.
    ''' </summary>
    Private Sub addition(ByVal total As Integer)

        Try

            ' An extra key calls this again with an unchanged total, which neither beeps nor
            ' moves compteurSon.
            Dim nouveau As Boolean = (Label9.Text <> total.ToString)
            Label9.Text = (total)
            ' A sound plays when the total equals NB, equals 100, or equals compteurSon times NB.
            ' compteurSon only grows and initialisation does not reset it, so after a reset the
            ' multiple test continues from its last value. With NB 50 and compteurSon at 2:
            ' reaching 50 sounds and sets it to 3; 100 sounds as the fixed value and sets it to 4;
            ' 150 is silent; and 200 sounds next.
            If nouveau And (total = Integer.Parse(NB) Or total = 100 Or total = compteurSon * Integer.Parse(NB)) Then

                compteurSon = compteurSon + 1
                Try
                    ' Counting is not held up while the sound plays, and no default sound plays if
                    ' the file is missing.
                    Call sndPlaySound("C:\LAM500\MAX.wav", SND_ASYNC Or SND_NODEFAULT)
                Catch ex As Exception
                    ' Beep runs only when the call itself throws; a sound that cannot be played
                    ' makes sndPlaySound return without an exception.
                    Beep()
                End Try

            End If
            ' Returning at zero keeps a zero total out of the divisions below.
            If total = 0 Then Exit Sub

            Dim somme As Integer
            ' Each term rounds a counter's share to the nearest whole percent, with halves
            ' rounding up, since Int(2*(p+0.5)/2) equals Int(p+0.5). Z's share is left out so that
            ' Label14 can show 100 minus the others, which makes the main percentages always add
            ' up to 100. With W, X and Z at 1 and T at 3, W and X show 33 and Z shows 34.
            somme = Int(2 * ((X * 100) / total + 0.5) / 2) + Int(2 * ((Y * 100) / total + 0.5) / 2) + Int(2 * ((W * 100) / total + 0.5) / 2) + Int(2 * ((U * 100) / total + 0.5) / 2) + Int(2 * ((J * 100) / total + 0.5) / 2) + Int(2 * ((K * 100) / total + 0.5) / 2) + Int(2 * ((L * 100) / total + 0.5) / 2)

            ' The percentages stay hidden until the total reaches NB, then update on every later
            ' key.
            If total >= Integer.Parse(NB) Then
                Label11.Visible = True
                Label11.Text = (Int(2 * ((W * 100) / total + 0.5) / 2)).ToString
                Label12.Visible = True
                Label12.Text = (Int(2 * ((X * 100) / total + 0.5) / 2)).ToString
                Label13.Visible = True
                Label13.Text = (Int(2 * ((Y * 100) / total + 0.5) / 2)).ToString
                Label14.Visible = True
                Label14.Text = (100 - somme)
                Label18.Visible = True
                Label18.Text = (Int(2 * ((U * 100) / total + 0.5) / 2)).ToString

                Label30.Visible = True
                Label30.Text = (Int(2 * ((J * 100) / total + 0.5) / 2)).ToString
                Label31.Visible = True
                Label31.Text = (Int(2 * ((K * 100) / total + 0.5) / 2)).ToString
                Label33.Visible = True
                Label33.Text = (Int(2 * ((L * 100) / total + 0.5) / 2)).ToString

                ' Label15 always reads 100 here, since total*100/total is 100 for any nonzero
                ' total.
                Label15.Visible = True
                Label15.Text = (Fix((total * 100) / total)).ToString

                Button3.Visible = True
                Button4.Visible = True

                ' The extra-key shares are taken over T, which does not include them, so they are
                ' outside the 100 and can exceed it. With R at 5 and T at 4, Label61 shows 125.
                Label61.Visible = True
                Label61.Text = (Int(2 * ((R * 100) / total + 0.5) / 2)).ToString
                Label62.Visible = True
                Label62.Text = (Int(2 * ((S * 100) / total + 0.5) / 2)).ToString
                Label63.Visible = True
                Label63.Text = (Int(2 * ((V * 100) / total + 0.5) / 2)).ToString

                ' The export picture appears only when the Export file exists; clicking it is what
                ' writes and sends the results.
                If IO.File.Exists("C:\LAM500\Export") Then
                    PictureBox6.Visible = True
                    Label26.Visible = True
                Else
                    PictureBox6.Visible = False
                    Label26.Visible = False
                End If
            End If

        Catch ex As Exception
            ' An empty or non-numeric NB makes Integer.Parse fail, which brings every key press
            ' here.
            MessageBox.Show("Erreur d'addition", "Attention", MessageBoxButtons.OK)
        End Try
    End Sub

    ''' <summary>
    ''' Reopens the cell dialog, refreshes Label27, and restarts the idle countdown so that the time
    ''' spent in the dialog does not count.
    ''' </summary>
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click

        COD.ShowDialog()
        Label27.Text = tx.mot(0, "C:\LAM500\UT.db")
        ReInitTimer()
    End Sub

    ''' <summary>
    ''' Resets the counts and reloads the six lists, so chosen cells go back to -Aucune-. It then
    ''' hides labels 38 to 45 and zeroes them, which initialisation leaves alone.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        'raz des compteurs
        initialisation(0)
        Label38.Visible = False
        Label39.Visible = False
        Label40.Visible = False
        Label41.Visible = False
        Label42.Visible = False
        Label43.Visible = False
        Label44.Visible = False
        Label45.Visible = False

        Label38.Text = "0"
        Label39.Text = "0"
        Label40.Text = "0"
        Label41.Text = "0"
        Label42.Text = "0"
        Label43.Text = "0"
        Label44.Text = "0"
        Label45.Text = "0"

    End Sub

    ''' <summary>
    ''' initialisation runs after the Op dialog, so the letters, count and time files are read again
    ''' and every count restarts from zero.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Op.ShowDialog()
        initialisation(0)
        ReInitTimer()
    End Sub
    ''' <summary>
    ''' Label9 holds the last total, and test keeps the value seen at the previous tick. When no
    ''' dialog is open and two ticks see the same total, the cell dialog opens; a changed total is
    ''' only stored. Ticks seeing 12 then 12 open the dialog, while 12 then 13 just store 13.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim valeur As Integer
        valeur = Integer.Parse(Label9.Text)
        Try
            ' The timer keeps ticking while a modal dialog runs, so these checks stop a tick from
            ' opening the cell dialog over a dialog that is already open.
            If Not Op.Visible AndAlso Not COD.Visible AndAlso Not TRANS.Visible AndAlso Not ARCHI.Visible AndAlso Not Util.Visible Then
                If valeur = test Then
                    COD.ShowDialog()
                Else
                    test = valeur
                    Exit Sub
                End If
            End If

            ' The empty-UT.db check runs only when a dialog was open or the idle dialog has just
            ' closed; a tick that stores a new total returns before reaching it.
            If tx.estvide("C:\LAM500\UT.db") Then Close()
        Catch
            MessageBox.Show("Erreur de Time picker", "Attention", MessageBoxButtons.OK)
            Exit Sub
        End Try

        ' Label27 is refreshed only when the tick did not return early.
        Label27.Text = tx.mot(0, "C:\LAM500\UT.db")

    End Sub
    ''' <summary>
    ''' Start enables the timer even when initialisation disabled it for lack of a time file. If
    ''' compte is 0, setting Interval throws, and the empty Catch leaves the timer stopped.
    ''' </summary>
    Private Sub ReInitTimer()
        '********************************************************
        Try
            Timer1.Stop()
            ' Restarting resets the countdown, so the idle period runs from the end of the dialog.
            ' The interval here comes from compte, which initialisation reads from the time file.
            Timer1.Interval = compte
            Timer1.Start()
        Catch
        End Try

    End Sub
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' The idle countdown restarts once the Util dialog closes.
        Util.ShowDialog()
        ReInitTimer()
    End Sub

    ''' <summary>
    ''' Works like MenuItem5_Click, except that it closes the form when UT.db is empty afterwards
    ''' and does not restart the timer.
    ''' </summary>
    Private Sub Label27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label27.Click
        COD.ShowDialog()
        Label27.Text = tx.mot(0, "C:\LAM500\UT.db")
        If tx.estvide("C:\LAM500\UT.db") Then Close()
    End Sub

    ''' <summary>
    ''' Results are written by ecrireResu and the TRANS dialog is shown only when VerifCells accepts
    ''' the extra cell names. Any exception jumps to sortie so the timer still restarts, but the
    ''' branch that shows the message exits before ReInitTimer.
    ''' </summary>
    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click

        Try
            If VerifCells() = True Then
                ecrireResu()
                TRANS.ShowDialog()

            Else
                MessageBox.Show("Ajouter les noms de cellules suplémentaires", "Attention", MessageBoxButtons.OK)
                Exit Sub
            End If
        Catch
            GoTo sortie
        End Try
sortie:
        ReInitTimer()

    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click

        ' The wait cursor is set just before ARCHI opens and set back to the arrow once it closes.
        Cursor.Current = Cursors.WaitCursor
        ARCHI.ShowDialog()
        Cursor.Current = Cursors.Arrow
        ReInitTimer()
    End Sub

    ''' <summary>
    ''' Rotates the yearly backup. On the first day of the year, Encours.sauv in the folder read
    ''' from the Sauv file is copied to a file named after the current year, then deleted and
    ''' created again through tx.creer. If that year's file already exists nothing happens, so a
    ''' second start on the same day leaves the running backup in place. Errors are ignored.
    ''' </summary>
    Private Sub SauvAn()
        Try

            '***********************************************************************************************************
            Dim path As String = tx.lire1("C:\LAM500\Sauv")
            Dim dateTemp As Date = Now

            If dateTemp.Day = 1 AndAlso dateTemp.Month = 1 Then
                If IO.File.Exists(IO.Path.Combine(path, "Encours.sauv")) Then
                    If Not IO.File.Exists(IO.Path.Combine(path, CStr(dateTemp.Year) & ".sauv")) Then

                        System.IO.File.Copy(IO.Path.Combine(path, "Encours.sauv"), IO.Path.Combine(path, CStr(dateTemp.Year) & ".sauv"))
                        Kill(IO.Path.Combine(path, "Encours.sauv"))
                        tx.creer(IO.Path.Combine(path, "Encours.sauv"))
                    End If
                End If
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Line n of the language file becomes the text of MenuItem n, for n from 1 to 5.
    ''' </summary>
    Private Sub chargelg()
        'fichier de langue 
        Dim fuk As String = "D:\sauvegardes\Projets Visual Studio\CompteurCells\CompteurCells\obj\Release\uk.txt"
        MenuItem1.Text = tx.retourLigne(1, fuk)
        MenuItem2.Text = tx.retourLigne(2, fuk)
        MenuItem3.Text = tx.retourLigne(3, fuk)
        MenuItem4.Text = tx.retourLigne(4, fuk)
        MenuItem5.Text = tx.retourLigne(5, fuk)


    End Sub

#Region "Touches de comptage"

    Private Sub Form1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress

        Try

            'ATTENTION ON AJOUTE 1 AU COMPTEUR DE TRANSFO 

            If e.KeyChar = (ChrW(A)) Then
                SonTouche()
                W = W + 1
                T = T + 1
                Label2.Text = W.ToString
                addition(T)
                enregResu()
                Button8.Visible = True

            ElseIf e.KeyChar = (ChrW(B)) Then
                SonTouche()
                X = X + 1
                T = T + 1
                Label4.Text = X.ToString
                addition(T)
                enregResu()
                Button8.Visible = True

            ElseIf e.KeyChar = (ChrW(C)) Then
                SonTouche()
                Y = Y + 1
                T = T + 1
                Label6.Text = Y.ToString
                addition(T)
                enregResu()
                Button8.Visible = True

            ElseIf e.KeyChar = (ChrW(D)) Then
                SonTouche()
                Z = Z + 1
                T = T + 1
                Label8.Text = Z.ToString
                addition(T)
                enregResu()
                Button8.Visible = True

            ElseIf e.KeyChar = (ChrW(F)) Then
                SonTouche()
                U = U + 1
                T = T + 1
                Label17.Text = U.ToString
                addition(T)
                enregResu()
                Button8.Visible = True

            ElseIf e.KeyChar = (ChrW(G)) Then
                SonTouche()
                J = J + 1
                T = T + 1
                Label28.Text = J.ToString
                If ComboBox1.Text = "-Aucune-" Then MessageBox.Show("pensez à choisir le nom de la cellule", "Attention", MessageBoxButtons.OK)
                addition(T)
                enregResu()
                Button8.Visible = True

            ElseIf e.KeyChar = (ChrW(H)) Then
                SonTouche()
                K = K + 1
                T = T + 1
                Label29.Text = K.ToString
                If ComboBox2.Text = "-Aucune-" Then MessageBox.Show("pensez à choisir le nom de la cellule", "Attention", MessageBoxButtons.OK)
                addition(T)
                enregResu()
                Button8.Visible = True

            ElseIf e.KeyChar = (ChrW(I)) Then
                SonTouche()
                L = L + 1
                T = T + 1
                Label32.Text = L.ToString
                If ComboBox3.Text = "-Aucune-" Then MessageBox.Show("pensez à choisir le nom de la cellule", "Attention", MessageBoxButtons.OK)
                addition(T)
                enregResu()
                Button8.Visible = True


            ElseIf e.KeyChar = Label58.Text Then
                SonTouche()
                R = R + 1
                Label52.Text = R.ToString
                If ComboBox4.Text = "-Aucune-" Then MessageBox.Show("pensez à choisir le nom de la cellule", "Attention", MessageBoxButtons.OK)
                addition(T)
                enregResu()
                Button8.Visible = True

            ElseIf e.KeyChar = Label59.Text Then
                SonTouche()
                S = S + 1
                Label53.Text = S.ToString
                If ComboBox5.Text = "-Aucune-" Then MessageBox.Show("pensez à choisir le nom de la cellule", "Attention", MessageBoxButtons.OK)
                addition(T)
                enregResu()
                Button8.Visible = True

            ElseIf e.KeyChar = Label60.Text Then
                SonTouche()
                V = V + 1
                Label54.Text = V.ToString
                If ComboBox6.Text = "-Aucune-" Then MessageBox.Show("pensez à choisir le nom de la cellule", "Attention", MessageBoxButtons.OK)
                addition(T)
                enregResu()
                Button8.Visible = True

            End If

        Catch ex As Exception
            ' Any failure while counting shows this message, and the key press ends at the failing
            ' step.
            MessageBox.Show("Erreur de comptage", "Attention", MessageBoxButtons.OK)
            Exit Sub
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Once validliste confirms extra cells are set up, this unlocks the first three cell lists and
    ''' swaps Button1 for Button2; lists 4 to 6 are not toggled here.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '***************************************
        Try
            If validliste() = False Then
                MessageBox.Show("pas de cellules supplémentaires paramétrées", "Attention", MessageBoxButtons.OK)
                Exit Sub
            Else
                Button2.Visible = True
                ComboBox1.Enabled = True
                ComboBox2.Enabled = True
                ComboBox3.Enabled = True
                Button1.Visible = False
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Each of the six lists must hold a known name or -Aucune-, and verifcell must find no
    ''' duplicates, before the first three lists are locked again. On any failure they stay
    ''' editable.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try

            'on verifie l'existence de la cellule choisie
            If verifListe(ComboBox1) = False Then Exit Sub
            If verifListe(ComboBox2) = False Then Exit Sub
            If verifListe(ComboBox3) = False Then Exit Sub
            If verifListe(ComboBox4) = False Then Exit Sub
            If verifListe(ComboBox5) = False Then Exit Sub
            If verifListe(ComboBox6) = False Then Exit Sub

            If verifcell() = False Then

                MessageBox.Show("des cellules identiques sont sélectionnées", "Attention", MessageBoxButtons.OK)
                Exit Sub
            Else
                Button1.Visible = True
                ComboBox1.Enabled = False
                ComboBox2.Enabled = False
                ComboBox3.Enabled = False
                Button2.Visible = False
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Fills a list from the cells file fichcel, with -Aucune- as item 0 and then one name per
    ''' line. The file number taken from FreeFile is closed on both the normal path and the failure
    ''' path.
    ''' </summary>
    Private Sub chargeListe(ByVal liste As ComboBox)
        'charge les cellules disponibles
        liste.Items.Clear()
        Dim Numfich As Integer = FreeFile()
        Try
            Dim ch1 As String
            Dim tab() As String
            Dim sep() As Char = {"|"}
            FileOpen(Numfich, fichcel, OpenMode.Input)
            liste.Items.Add("-Aucune-")
            ' Boucle de lecture du fichier puis copie dans la textbox
            Do While Not EOF(Numfich) = True
                ch1 = LineInput(Numfich)
                tab = ch1.Split(sep)
                ' The second '|'-separated field of each line is the cell name. A line without '|'
                ' throws, which ends the load with the names read so far, closes the file and
                ' leaves item 0 unselected.
                liste.Items.Add(tab(1))
            Loop
            FileClose(Numfich)
            ' Showing item 0 leaves the list on -Aucune-, so no cell is chosen after a reload.
            liste.Text = liste.Items(0)
        Catch
            FileClose(Numfich)
        End Try

    End Sub
    ''' <summary>
    ''' Accepts the text of the list only if it is one of its items or is -Aucune-; an unknown name
    ''' is reported and replaced by -Aucune-. On an exception the function reaches its end and
    ''' returns False, which stops Button2_Click.
    ''' </summary>
    Private Function verifListe(ByVal liste As ComboBox) As Boolean
        'verif li'existence de la cellule choisie
        Try
            If liste.Items.Contains(liste.Text) = False Then
                If liste.Text = "-Aucune-" Then
                    Return True
                Else
                    MessageBox.Show("La cellule n'existe pas dans la liste", "Attention", MessageBoxButtons.OK)
                    liste.Text = "-Aucune-"
                    Return False
                End If
            Else

            End If
            Return True
        Catch
        End Try
    End Function

End Class
