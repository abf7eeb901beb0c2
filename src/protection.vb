''' <summary>
''' A licence form for the application: on load it either closes at once because a stored key
''' already matches, or shows a per-machine client code and counts down a trial allowance. The
''' client code lives in client.dat, the accepted key in clef.dat and the remaining trial uses in
''' essai.dat, all under one fixed folder. The constructor must set the paths before the Load
''' handler runs. Load calls clefOK and test. Button1 validates a typed key against calcul of the
''' client code. Callers read Essai once the form closes to decide whether the program may continue.
''' </summary>
Public Class protection

    ''' <summary>
    ''' Builds every file path from the one folder so all reads and writes share it, and fixes the
    ''' three timestamps later stamped onto the folder and the files this form creates.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'REMARQUE : l'appel de procédure est requis par le Concepteur Windows Form
        InitializeComponent()

        'Ajoutez une initialisation quelconque après l'appel InitializeComponent()
        adresseProtect = "C:\LAM500\Protect"
        nomfich1 = adresseProtect & "\client.dat"
        nomfich2 = adresseProtect & "\clef.dat"
        nomfich3 = adresseProtect & "\essai.dat"
        nomfich5 = adresseProtect & "\cfg1.dat"
        nomfich6 = adresseProtect & "\cfg2.dat"
        nomfich7 = adresseProtect & "\cfg3.dat"
        nomfich8 = adresseProtect & "\cfg4.dat"
        nomfich9 = adresseProtect & "\cfg5.dat"
        nomfich10 = adresseProtect & "\cfg6.dat"
        nomfich11 = adresseProtect & "\cfg7.dat"
        dtime1 = New Date(2008, 3, 12, 10, 24, 0)
        dtime2 = New Date(2008, 5, 6, 14, 51, 0)
        dtime3 = New Date(2009, 1, 19, 9, 8, 0)

    End Sub

    ''' <summary>
    ''' The client code, read from client.dat or freshly generated during Load; every key check is
    ''' computed from it.
    ''' </summary>
    Dim Nombre As Integer
    ''' <summary>
    ''' Set to 1 only by Button5, so that Essai refuses further use even while trial uses remain.
    ''' </summary>
    Dim fin As Integer
    ''' <summary>
    ''' Trial uses counted before this session's decrement; stays 0 when the trial is spent or a key
    ''' exists, which makes Button1 and Essai treat the user as unlicensed.
    ''' </summary>
    Dim nombreEssai As Integer
    Dim accesTexte As New textes
    Dim resultat As Integer
    Private nomfich1, nomfich2, mailAdresse, adresseProtect As String
    Private nomfich3, nomfich4, nomfich5, nomfich6, nomfich7, nomfich8 As String
    Private nomfich9, nomfich10, nomfich11 As String
    Private dtime1, dtime2, dtime3 As Date
    Private Sub protection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A valid stored key needs no dialog, so the form closes before any file is created or
            ' the trial count touched.
            If clefOK() = False Then
                If System.IO.Directory.Exists(adresseProtect) = False Then
                    Try
                        System.IO.Directory.CreateDirectory(adresseProtect)
                        ' The new folder gets the fixed timestamps instead of the current time;
                        ' failures here are ignored, and a missing folder surfaces later when
                        ' files are written.
                        System.IO.Directory.SetCreationTime(adresseProtect, dtime1)
                        System.IO.Directory.SetLastAccessTime(adresseProtect, dtime3)
                        System.IO.Directory.SetLastWriteTime(adresseProtect, dtime3)
                    Catch ex As Exception
                    End Try
                End If
                ' Reusing the stored code keeps the displayed code, and hence the expected key,
                ' stable across launches.
                If System.IO.File.Exists(nomfich1) Then
                    Nombre = Integer.Parse(accesTexte.lire1(nomfich1))
                Else
                    Nombre = nombreCree()
                    accesTexte.creer(nomfich1)
                    accesTexte.ecrire(nomfich1, Nombre.ToString())
                End If
                Label1.Text = "le code est : " & Nombre.ToString()
                test()
            Else
                Me.Close()
            End If
        Catch
        End Try
       
    End Sub
    ''' <summary>
    ''' Rnd returns a value in [0, 1), so 900000 * Rnd + 10000 lies in [10000, 910000) and
    ''' truncation yields a code from 10000 to 909999, e.g. Rnd = 0.5 gives 460000.
    ''' </summary>
    Private Function nombreCree() As Integer
        Try
            Randomize()
            Dim nb As Integer
            nb = Int(Int(900000 * Rnd() + 10000))
            nombreCree = nb
        Catch
        End Try
    End Function
    ''' <summary>
    ''' The expected key is the floor of the natural log of a third of the code times 138074; clefOK
    ''' and Button1 both depend on this exact formula, so changing it invalidates every key already
    ''' issued.
    ''' </summary>
    Function calcul(ByVal nombre As Integer) As Integer
        Try
            calcul = (Math.Floor(Math.Log(nombre / 3) * 138074))
        Catch
        End Try
    End Function
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        NumericUpDown1.Value = 0
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' The typed key is compared with the key recomputed from the code shown, not with
            ' anything stored on disk.
            If NumericUpDown1.Value = calcul(Nombre) Then
                If System.IO.File.Exists(nomfich2) = False Then
                    accesTexte.creer(nomfich2)
                End If
                ' Storing the computed value in clef.dat is what lets clefOK succeed on the next
                ' launch.
                accesTexte.ecrirenouveau(nomfich2, calcul(Nombre).ToString())

                MessageBox.Show("Clef validée", "Attention", MessageBoxButtons.OK)
                Me.Close()
            Else
                ' With trial uses left the user may continue unlicensed; otherwise the form stays
                ' open with the field reset for another try.
                If nombreEssai > 0 Then
                    MessageBox.Show("Clef non validée, vous êtes en période d'essais", "Attention", MessageBoxButtons.OK)
                    Me.Close()
                Else
                    MessageBox.Show("la clef ne vous appartient pas, contactez le fabriquant", "avertissement", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    NumericUpDown1.Value = 0
                End If
            End If
        Catch
        End Try
     
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            ' Uses the displayed code text as the mail subject so the request identifies this
            ' machine's code.
            OpenEmail(mailAdresse, Label1.Text & " LAM500")
        Catch
        End Try
       
    End Sub
    ''' <summary>
    ''' Builds a mailto URL and hands it to the shell; it returns False only when launching fails.
    ''' With address a@b and subject S the URL becomes mailto:a@b?subject=S&amp;body= followed by
    ''' the body.
    ''' </summary>
    Public Function OpenEmail(ByVal EmailAddress As String, ByVal Subject As String, Optional ByVal Body As String = "Merci d'indiquer le nom du laboratoire et la ville") As Boolean
        Dim URLstring As String
        OpenEmail = True

        ' Vérifier & Préparer l'adresse si elle est prête à l'usage
        URLstring = EmailAddress
        If LCase(Microsoft.VisualBasic.Left(URLstring, 7)) <> "mailto:" Then URLstring = "mailto:" & URLstring

        ' Ajouter le sujet s'il est spécifié
        If Subject <> "" Then URLstring = URLstring & "?subject=" & Subject

        ' Ajouter le corps s'il est spécifié
        If Body <> "" Then
            ' The body joins with ? when there is no subject and with & when a subject already
            ' opened the query part.
            URLstring = URLstring & IIf(Subject = "", "?", "&") & "body=" & Body
        End If

        ' Lancer le client de courriel par défaut
        Try
            System.Diagnostics.Process.Start(URLstring)
        Catch
            OpenEmail = False
        End Try
    End Function

    ''' <summary>
    ''' Runs only without a key file. The first run grants 10 uses but stores 9 because this run
    ''' consumes one; later runs display the stored count and store it minus one, so 9 becomes 8.
    ''' </summary>
    Private Sub test()
        Try
            If System.IO.File.Exists(nomfich2) = False Then
                If System.IO.File.Exists(nomfich3) = False Then
                    Button4.Visible = True
                    Button4.Text = "Vous avez 10 utilisations gratuites"
                    nombreEssai = 10
                    accesTexte.creer(nomfich3)
                    accesTexte.ecrire(nomfich3, 9)
                    System.IO.File.SetCreationTime(nomfich3, dtime1)
                    System.IO.File.SetLastAccessTime(nomfich3, dtime1)
                    System.IO.File.SetLastWriteTime(nomfich3, dtime1)
                    ' The extra cfg files are written only on the first trial run and only if
                    ' missing, each with a fixed value and timestamps.
                    If System.IO.File.Exists(nomfich5) = False Then
                        accesTexte.creer(nomfich5)
                        accesTexte.ecrire(nomfich5, 12248)
                        System.IO.File.SetCreationTime(nomfich5, dtime2)
                        System.IO.File.SetLastAccessTime(nomfich5, dtime2)
                        System.IO.File.SetLastWriteTime(nomfich5, dtime2)
                    End If
                    If System.IO.File.Exists(nomfich6) = False Then
                        accesTexte.creer(nomfich6)
                        accesTexte.ecrire(nomfich6, 2008)
                        System.IO.File.SetCreationTime(nomfich6, dtime1)
                        System.IO.File.SetLastAccessTime(nomfich6, dtime1)
                        System.IO.File.SetLastWriteTime(nomfich6, dtime1)
                    End If
                    If System.IO.File.Exists(nomfich7) = False Then
                        accesTexte.creer(nomfich7)
                        accesTexte.ecrire(nomfich7, 7259)
                        System.IO.File.SetCreationTime(nomfich7, dtime3)
                        System.IO.File.SetLastAccessTime(nomfich7, dtime3)
                        System.IO.File.SetLastWriteTime(nomfich7, dtime3)
                    End If
                    If System.IO.File.Exists(nomfich8) = False Then
                        accesTexte.creer(nomfich8)
                        accesTexte.ecrire(nomfich8, 159877412)
                        System.IO.File.SetCreationTime(nomfich8, dtime1)
                        System.IO.File.SetLastAccessTime(nomfich8, dtime1)
                        System.IO.File.SetLastWriteTime(nomfich8, dtime1)
                    End If
                    If System.IO.File.Exists(nomfich9) = False Then
                        accesTexte.creer(nomfich9)
                        accesTexte.ecrire(nomfich9, 968746546)
                        System.IO.File.SetCreationTime(nomfich9, dtime1)
                        System.IO.File.SetLastAccessTime(nomfich9, dtime1)
                        System.IO.File.SetLastWriteTime(nomfich9, dtime1)
                    End If
                    If System.IO.File.Exists(nomfich10) = False Then
                        accesTexte.creer(nomfich10)
                        accesTexte.ecrire(nomfich10, 9)
                        System.IO.File.SetCreationTime(nomfich10, dtime2)
                        System.IO.File.SetLastAccessTime(nomfich10, dtime2)
                        System.IO.File.SetLastWriteTime(nomfich10, dtime2)
                    End If
                    If System.IO.File.Exists(nomfich11) = False Then
                        accesTexte.creer(nomfich11)
                        accesTexte.ecrire(nomfich11, 52)
                        System.IO.File.SetCreationTime(nomfich11, dtime3)
                        System.IO.File.SetLastAccessTime(nomfich11, dtime3)
                        System.IO.File.SetLastWriteTime(nomfich11, dtime3)
                    End If
                Else
                    Dim nombreEssai0 As Integer = Integer.Parse(accesTexte.lire1(nomfich3))
                    ' At zero nothing is shown and nombreEssai stays 0, which ends the trial for
                    ' Button1 and Essai.
                    If nombreEssai0 > 0 Then
                        Button4.Visible = True
                        Button4.Text = "vous avez " & CStr(nombreEssai0) & " utilisations"
                        nombreEssai = nombreEssai0
                        accesTexte.ecrirenouveau(nomfich3, nombreEssai0 - 1)
                    End If
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        
    End Sub

    ''' <summary>
    ''' Sets fin before closing so that Essai returns False even when trial uses remain.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        fin = 1
        Me.Close()
    End Sub
    ''' <summary>
    ''' A valid key always permits use; otherwise use is allowed only if Button5 was not pressed and
    ''' test recorded remaining trial uses.
    ''' </summary>
    Function Essai() As Boolean
        Dim essai1 As Integer
        essai1 = nombreEssai
        If clefOK() Then
            Essai = True
        Else
            If fin = 1 Then
                Essai = False
            Else
                If essai1 > 0 Then
                    Essai = True
                Else
                    Essai = False
                End If
            End If
        End If

    End Function
    ''' <summary>
    ''' Both files must exist and the stored key must equal calcul of the stored code; in every
    ''' other case the function returns its default False.
    ''' </summary>
    Function clefOK() As Boolean
        If System.IO.File.Exists(nomfich2) AndAlso System.IO.File.Exists(nomfich1) Then
            If Integer.Parse(accesTexte.lire1(nomfich2)) = calcul(Integer.Parse(accesTexte.lire1(nomfich1))) Then
                clefOK = True
            End If
        End If
    End Function

End Class
