Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Lance LAM500 comme run.sh : les fichiers de LAM500/ sont copiés dans un dossier de travail neuf
''' sous leurs noms C:\LAM500\X, puis Form1 est ouvert sur un fil d'interface. Une minuterie répond
''' aux fenêtres modales quand elles s'ouvrent : par la réponse mise en file pour leur type, sinon
''' protection est fermée (essai), CODE reçoit le code livré, un message reçoit son premier bouton
''' (OK ou Oui) et toute autre fenêtre est fermée.
''' </summary>
Public Class Pilote

    Public Dossier As String
    ''' <summary>Les fenêtres montrées, par nom de type, et les messages, en "message:texte".</summary>
    Public Vues As New List(Of String)
    Private reponses As New Dictionary(Of String, Queue(Of Action(Of Form)))
    Private traitees As New List(Of Form)
    Private WithEvents minuterie As System.Windows.Forms.Timer
    Private erreur As Exception

    Public Sub New()
        Dossier = Path.Combine(Path.GetTempPath(), "lam500-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Dossier)
        Dim source As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "LAM500")
        For Each chemin As String In Directory.GetFiles(source)
            File.Copy(chemin, Fichier(Path.GetFileName(chemin)))
        Next
        For Each sous As String In Directory.GetDirectories(source)
            Directory.CreateDirectory(Fichier(Path.GetFileName(sous)))
            For Each chemin As String In Directory.GetFiles(sous)
                File.Copy(chemin, Path.Combine(Fichier(Path.GetFileName(sous)), Path.GetFileName(chemin)))
            Next
        Next
        Environment.CurrentDirectory = Dossier
    End Sub

    ''' <summary>Chemin dans le dossier de travail du fichier que le programme nomme C:\LAM500\nom.</summary>
    Public Function Fichier(ByVal nom As String) As String
        Return Path.Combine(Dossier, "C:\LAM500\" & nom)
    End Function

    Public Function Archive() As String
        Return Path.Combine(Fichier("Sauvegardes"), "Encours.sauv")
    End Function

    Public Sub Repondre(ByVal typeFenetre As String, ByVal action As Action(Of Form))
        If Not reponses.ContainsKey(typeFenetre) Then reponses(typeFenetre) = New Queue(Of Action(Of Form))
        reponses(typeFenetre).Enqueue(action)
    End Sub

    Public Function Messages() As List(Of String)
        Return Vues.FindAll(Function(v) v.StartsWith("message:"))
    End Function

    ''' <summary>Ouvre Form1 (licence, identification) puis joue le scénario sur le même fil et ferme Form1.</summary>
    Public Sub Lancer(ByVal scenario As Action(Of Form1))
        Executer(
            Sub()
                ' Comme le Sub Main du programme : Application.Run(New Form1). Le scénario se joue
                ' une fois Form1 affiché ; s'il se ferme au chargement, il ne se joue pas.
                Dim f As New Form1
                AddHandler f.Shown, Sub() f.BeginInvoke(New MethodInvoker(
                    Sub()
                        Try
                            scenario(f)
                        Catch ex As Exception
                            If erreur Is Nothing Then erreur = ex
                        End Try
                        If Not f.IsDisposed Then f.Close()
                    End Sub))
                Try
                    Application.Run(f)
                Catch ex As NullReferenceException When f.IsDisposed
                    ' Form1 s'est fermé pendant son chargement : Mono échoue ensuite dans SetMenu.
                End Try
            End Sub)
    End Sub

    ''' <summary>Joue corps sur un fil d'interface, la minuterie répondant aux fenêtres modales.</summary>
    Public Sub Executer(ByVal corps As Action)
        Dim fil As New Thread(
            Sub()
                Try
                    minuterie = New System.Windows.Forms.Timer With {.Interval = 40}
                    minuterie.Start()
                    corps()
                Catch ex As Exception
                    If erreur Is Nothing Then erreur = ex
                Finally
                    minuterie.Stop()
                End Try
            End Sub)
        fil.SetApartmentState(ApartmentState.STA)
        fil.Start()
        If Not fil.Join(120000) Then Throw New TimeoutException("le scénario ne finit pas")
        If erreur IsNot Nothing Then ExceptionDispatchInfo.Capture(erreur).Throw()
    End Sub

    ''' <summary>Laisse tourner la boucle de messages (minuteries, fenêtres) pendant ms millisecondes.</summary>
    Public Shared Sub Attendre(ByVal ms As Integer)
        Dim fin As DateTime = DateTime.Now.AddMilliseconds(ms)
        While DateTime.Now < fin
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>Une frappe au clavier sur Form1, reçue par son gestionnaire KeyPress.</summary>
    Public Shared Sub Taper(ByVal f As Form1, ByVal touches As String)
        For Each c As Char In touches
            Invoquer(f, "OnKeyPress", New KeyPressEventArgs(c))
        Next
    End Sub

    ''' <summary>Déclenche l'événement d'un contrôle qui n'a pas de PerformClick (image, double-clic).</summary>
    Public Shared Sub Invoquer(ByVal c As Control, ByVal methode As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(methode, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {e})
    End Sub

    Private Sub minuterie_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles minuterie.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible OrElse Not f.Modal OrElse traitees.Contains(f) Then Continue For
            traitees.Add(f)
            AddHandler f.VisibleChanged, AddressOf Cachee
            Dim nom As String = f.GetType().Name
            Dim action As Action(Of Form)
            If nom = "MessageBoxForm" Then
                Vues.Add("message:" & CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                Dim boutons() As Button = f.GetType().GetField("buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                action = Sub(m) boutons(0).PerformClick()
            Else
                Vues.Add(nom)
                If reponses.ContainsKey(nom) AndAlso reponses(nom).Count > 0 Then
                    action = reponses(nom).Dequeue()
                ElseIf nom = "CODE" Then
                    action = Sub(c) Identifier(c, "1234")
                Else
                    action = Sub(autre) autre.Close()
                End If
            End If
            f.BeginInvoke(New MethodInvoker(
                Sub()
                    Try
                        action(f)
                    Catch ex As Exception
                        If erreur Is Nothing Then erreur = ex
                        f.Close()
                    End Try
                End Sub))
        Next
    End Sub

    ''' <summary>Une fenêtre cachée pourra recevoir une réponse à son prochain affichage.</summary>
    Private Sub Cachee(ByVal sender As Object, ByVal e As EventArgs)
        Dim f As Form = DirectCast(sender, Form)
        If f.Visible Then Exit Sub
        RemoveHandler f.VisibleChanged, AddressOf Cachee
        traitees.Remove(f)
    End Sub

    Public Shared Sub Identifier(ByVal f As Form, ByVal code As String)
        Dim c As CODE = DirectCast(f, CODE)
        c.TextBox1.Text = code
        c.Button1.PerformClick()
    End Sub

End Class
