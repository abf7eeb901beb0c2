Public Class textes

  'Cette fonction verifie si un mot existe entierement dans un fichier.
  Public Function chercher(ByVal nom As String, ByVal mot As String) As Boolean

    Dim existe As Integer = 0
   
    'infprmations technique.
    '---------------------------------------------------------------------------------------------------------------
    Dim canal1 As Integer = -1
    canal1 = FreeFile()
    FileOpen(canal1, nom, OpenMode.Input)
    '----------------------------------------------------------------------------------------------------------------

    Do Until EOF(canal1)

      Dim texte As String = LineInput(canal1)
      ' The match is on the whole line and is case-sensitive. The whole file is always read, even
      ' after a match.
      If texte = mot Then
        existe = 1
      End If

    Loop
    FileClose(canal1)
    If existe = 1 Then
      Return True
    End If

    Return False

  End Function

  'cette fonction créer un fichier, si il existe auparavant, il est vidé
  Public Sub creer(ByVal nom As String)

    'informations techniques
    '===============================================================
    Dim canal1 As Integer = -1
    canal1 = FreeFile()
    ' Output mode creates the file or empties it.
    FileOpen(canal1, nom, OpenMode.Output)
    FileClose(canal1)

    '==================================================================
  End Sub

  'cette fonction permet d'écrire n'importe quoi dans un fichier txt, le texte est écrit
  'à la suite
  Public Sub ecrire2(ByVal nom As String, ByVal mot As String)

    'informations techniques
    '====================================================================================
    Dim canal1 As Integer = -1
    canal1 = FreeFile()
    FileOpen(canal1, nom, OpenMode.Append)
    ' Print adds no line end, so several calls build up one line.
    Print(canal1, mot)
    FileClose(canal1)
    '=======================================================================================

  End Sub


  'cette fontion permet d'écrire une ligne de texte à la fin du fichier txt
  'si le fichier n'existe pas il est creer
  Public Sub ecrire(ByVal nom As String, ByVal mot As String)

    'informations techniques
    '====================================================================================
    Dim canal1 As Integer = -1
    canal1 = FreeFile()
    FileOpen(canal1, nom, OpenMode.Append)
    ' Append mode creates the file when it is missing.
    PrintLine(canal1, mot)
    FileClose(canal1)
    '=======================================================================================

  End Sub

  'cette fonction permet de charger n'importe quoi avec windows
  Public Sub ChargerProg(ByVal CheminProgramme, ByVal CheminFichier)

    ' The program and its argument are joined with one space into a single command line.
    Shell(CheminProgramme & " " & CheminFichier, AppWinStyle.NormalFocus)

  End Sub

  'compte toutes les lignes du fichier
  Public Function NbLignes(ByVal nom As String) As Integer

    Dim canal, b As Integer
    canal = FreeFile()
    b = 0

    FileOpen(canal, nom, OpenMode.Input)

    Do Until (EOF(canal))
      ' Blank lines are counted too. An empty file gives 0.
      LineInput(canal)
      b = b + 1
    Loop
    FileClose(canal)


    Return b

  End Function

  'cette fonction ecrit n'importe quel texte dans un fichier
  'il n'y a pas de controle sur le fichier, 
  'si le fichier existe, tout va disparaitre et etre remplacé
  'par le contenu de " texte "
  Public Sub ecrirenouveau(ByVal nom As String, ByVal texte As String)

    Dim canal As Integer = -1
    canal = FreeFile()

    FileOpen(canal, nom, OpenMode.Output)
    PrintLine(canal, texte)

    FileClose(canal)

  End Sub

  'cette fonction permet de savoir si un fichier est vide ou non
  Public Function estvide(ByVal nom As String) As Boolean

    Dim canal As Integer = -1
    canal = FreeFile()
    Dim A As Integer
    Dim texte As String
    A = 0

    FileOpen(canal, nom, OpenMode.Input)
    Do Until (EOF(canal))
      texte = LineInput(canal)
      ' Blank lines do not count, so a file with only blank lines is reported empty.
      If texte <> "" Then
        A = A + 1
      End If

    Loop

    FileClose(canal)


    ' If any non-blank line was found, the function returns its default False.
    If A = 0 Then
      Return True
    End If

  End Function

  'cette fonction supprime une ligne entiere d'un fichier
  Public Sub supprimmeLigne(ByVal nom As String, ByVal ligne As String)

    Dim canal As Integer = -1
    Dim mot As String
    canal = FreeFile()
    ' copie.txt is a fixed name in the current directory and is emptied on every call.
    Call creer("copie.txt")

    FileOpen(canal, nom, OpenMode.Input)

    Do Until (EOF(canal))
      mot = LineInput(canal)
      ' Every line that matches exactly is dropped, not only the first one.
      If mot <> ligne Then
        ecrire("copie.txt", mot)
      End If

    Loop
    FileClose(canal)
    ' The copy must be closed before Kill and Rename. Rename needs the old name gone first.
    Kill(nom)
    Rename("copie.txt", nom)

  End Sub


  'cette fonction retourne le numero de ligne d'un texte
  Public Function TrouveNumLigne(ByVal nom As String, ByVal ligne As String) As Integer

    'informations techniques
    '===================================================================================
    Dim canal1 As Integer = -1
    canal1 = FreeFile()
    Dim place As Integer = 1
    FileOpen(canal1, nom, OpenMode.Input)
    Do Until EOF(canal1)
      ' Line numbers start at 1. If no line matches, the result is the line count plus one: a
      ' 3-line file with no match gives 4.
      If ligne = LineInput(canal1) Then
        Exit Do
      End If
      place = place + 1
    Loop
    FileClose(canal1)
    '=======================================================================================

    Return place

  End Function

  'cette fonction lis une phrase dans un fichier ouvert
  Public Function lire1(ByVal nom As String) As String

    Dim texte As String
    Dim canal As Integer = -1
    canal = FreeFile()

    If IO.File.Exists(nom) Then
      FileOpen(canal, nom, OpenMode.Input)

      texte = LineInput(canal)
      FileClose(canal)

      ' Only the first line is read. A missing file ends the whole program through End.
      Return texte
    Else
      End

    End If

  End Function


  'Cette fonction retourne le nombre de séparateur compris dans une chaine
  Public Function NbSeparateur(ByVal nom As String, ByVal Charactere As Char)

    Dim texte As String
    texte = lire1(nom)

    ' Only the first line of the file is counted. "a|b|c" splits into 3 pieces, giving 2.
    Dim ex() As String = texte.Split(Charactere)

    'Permet d'avoir le nombre de sperateur i
    Return ex.Length - 1

  End Function

  'cette fonction mets un texte donné en argument au format (pas d'accent, minuscules)
  Public Function formatage(ByVal tex As String) As String

    Dim textebis As String
    textebis = tex.Replace("é", "e")
    textebis = textebis.Replace("è", "e")
    textebis = textebis.Replace("à", "a")
    textebis = textebis.Replace("ù", "u")

    ' Accents are replaced before ToLower, so uppercase accented letters become lowercase but stay
    ' accented.
    textebis = textebis.ToLower

    Return textebis

  End Function

  'Cette fonction va chercher un mot dans un fichier précis
  Public Function mot(ByVal place As Integer, ByVal nom As String) As String

    Dim canal As Integer = -1
    Dim ligne As String
    canal = FreeFile()
    Dim chainecarac As Char() = {"|"c}
    If IO.File.Exists(nom) Then
      If Not (estvide(nom)) Then


        FileOpen(canal, nom, OpenMode.Input)
        ligne = LineInput(canal)
        FileClose(canal)

        Try
          Dim ex() As String

          ex = ligne.Split(chainecarac)

          ' The field index is zero-based and taken from the first line. An index that is out of
          ' range is caught, and the result is Nothing.
          Return ex(place)
        Catch
        End Try
      Else
        End
      End If


    End If

  End Function

  Public Sub ecrirefixe(ByVal nom As String, ByVal nombre As Integer, ByVal mot As String)

    Dim complement As String
    Dim nombre2 As Integer

    ' Text is padded on the right or cut to nombre characters. With nombre 5, "ab" gives "ab   |".
    ' Text of exactly nombre characters keeps its full length.
    If mot.Length < nombre Then
      nombre2 = nombre - mot.Length
      For i As Integer = 1 To nombre2 Step 1
        complement &= " "
      Next
      ecrire2(nom, mot & complement & "|")
    Else
      ecrire2(nom, mot.Substring(0, nombre) & "|")
    End If

  End Sub

  Public Sub ecrirefixe2(ByVal nom As String, ByVal nombre As Integer, ByVal mot As String)

    Dim complement As String
    Dim nombre2 As Integer

    If mot.Length < nombre Then
      nombre2 = nombre - mot.Length
      For i As Integer = 1 To nombre2 Step 1
        complement &= " "
      Next
      ' The padding goes on the left. With nombre 5, "ab" gives "   ab|".
      ecrire2(nom, complement & mot & "|")
    Else
      ecrire2(nom, mot.Substring(0, nombre) & "|")
    End If

  End Sub
  Public Sub ecrirefixe3(ByVal nom As String, ByVal nombre As Integer, ByVal mot As String)

    Dim complement As String
    Dim nombre2 As Integer

    If mot.Length < nombre Then
      nombre2 = nombre - mot.Length
      For i As Integer = 1 To nombre2 Step 1
        complement &= " "
      Next
      ' This writes the same fixed width with no "|" after it.
      ecrire2(nom, mot & complement)
    Else
      ecrire2(nom, mot.Substring(0, nombre))
    End If

  End Sub

  'Cette fonction permet de récupérer une ligne. Le paramètre place est le numéro 
  'de la ligne à récupérer. Si le fichier n'existe pas ou est vide, rien n'est retourné
  Public Function retourLigne(ByVal place As Integer, ByVal nom As String) As String

    Dim chaine As String
    Dim canal As Integer = -1
    canal = FreeFile()
    Dim place2 As Integer
    place2 = 0

    If IO.File.Exists(nom) Then
      If Not (estvide(nom)) Then

        FileOpen(canal, nom, OpenMode.Input)

        Do Until (EOF(canal))
          place2 = place2 + 1
          chaine = LineInput(canal)

          ' place counts from 1. A place past the end, or below 1, gives the last line.
          If place = place2 Then
            Exit Do
          End If

        Loop
        FileClose(canal)

        Return chaine
      End If

    End If

  End Function

  'cette fonction renvoit une ligne par rapprot au mot cherché,
  'un premier mot doit être cité
  Public Function lignemot(ByVal place As Integer, ByVal mot As String, ByVal nom As String) As String

    Dim chaine, ligne As String
    Dim canal As Integer = -1
    canal = FreeFile()
    Dim chainecarac As Char() = {"|"c}

    If IO.File.Exists(nom) Then
      If Not (estvide(nom)) Then

        FileOpen(canal, nom, OpenMode.Input)

        Try
          While Not (EOF(canal))
            chaine = LineInput(canal)
            Dim ex() As String = chaine.Split(chainecarac)
            ' Each line needs more than place fields, or this index throws; Finally still closes
            ' the file. The loop never stops early, so the last matching line wins.
            If ex(place) = mot Then
              ligne = chaine
            End If
          End While
        Finally
          FileClose(canal)
        End Try

        If ligne <> Nothing Then
          Return ligne
        End If
      End If
    End If

  End Function


  'Cette fonction retourne un mot d'une chaine
  Public Function mot2(ByVal place As Integer, ByVal nom As String) As String

    Dim chainecarac As Char() = {"|"c}
    Dim ex() As String = nom.Split(chainecarac)

    ' The string itself is split, not a file. place is zero-based, and an out-of-range value
    ' throws.
    Return ex(place)


  End Function

  'Cette fonction permet de trier de façon croissante les valeurs
  'donencontenu dans un fichier texte. Utile cela permet de trier les noms
  'suvant les lettre s de l'alphabet par exemple.
  'pour l'instant elle trie uniquement n'importe quel ">" ou "<". Trie par numero par exemple.
  'Affecter la valeur champ=NomDuChamp à trier. charactere=sperateur text. Il est
  'compris entre 0 et le nombre total de champ par ligne moins 1. Sens=1 récupère dans le sens déroissant
  'sens=dans l'autre sens.
  Public Sub trierFichier(ByVal nom As String, ByVal champ As Integer, ByVal charactere As Char, ByVal sens As Integer)

    Dim i, j, nombrecolonnes, nombrelignes As Integer
    Dim canal As Integer = -1
    Dim fichier As String
    Dim nb() As String
    Dim tableau(,) As String
    Dim tampon() As String

    'nombrelignes indique le nombre de lignes, nombrecolonnes le nombre de colonnes
    nombrelignes = NbLignes(nom)
    ' The column count comes from the first line only. For example, "a|b|c" has 2 separators,
    ' giving 3 columns.
    nombrecolonnes = NbSeparateur(nom, charactere) + 1

    'Ici on déclare un tableau qui contiendra toutes les valeurs 
    ReDim tableau(nombrelignes, nombrecolonnes)
    ReDim tampon(nombrecolonnes)
    'On ouvre le fichier

    canal = FreeFile()
    FileOpen(canal, nom, OpenMode.Input)

    'Ici on récupère les valeurs dans le tableau à deux variables
    Try
      For i = 0 To nombrelignes - 1
        'On récupère toute la ligne
        fichier = LineInput(canal)

        'Grace à cette commande on différencie chacun des champs et sont affectés dans la variable nb
        nb = fichier.Split(charactere)

        'Ici les champs sont affectés dans le tableau à 2 variables
        For j = 0 To nombrecolonnes - 1
          ' Every line must have at least as many fields as the first line, or nb(j) throws;
          ' Finally still closes the file.
          tableau(i, j) = nb(j)
        Next

      Next
    Finally
      'Ici la fermeture du fichier se fait.
      FileClose(canal)
    End Try


    'Ici on distingue une nouvelle méthode pour trier(Méthode par bulle)

    For k As Integer = 0 To nombrelignes - 1
      ' Each pass swaps a pair only when the case-insensitive comparison returns exactly sens, so
      ' equal values never swap and keep their order; nombrelignes passes are enough to finish the
      ' sort.
      For i = 0 To nombrelignes - 2

        'Ici deux champs sont comparés et échangés si besoin.
        If String.Compare(tableau(i, champ), tableau(i + 1, champ), True) = sens Then
          'Les deux ligne sont placée par rapprot à la valeur du champ
          For j = 0 To nombrecolonnes - 1
            tampon(j) = tableau(i, j)
            tableau(i, j) = tableau(i + 1, j)
            tableau(i + 1, j) = tampon(j)
          Next
        End If
      Next
    Next

    'Suppression du fichier et recrétion
    Kill(nom)
    ' The file is recreated empty, then each row is appended with its own line end.
    creer(nom)
    fichier = Nothing

    'Cette série de boucle permet de réecrire le tableau dans le fichier
    For i = 0 To nombrelignes - 1

      For j = 0 To nombrecolonnes - 1

        If j <> nombrecolonnes - 1 Then
          'si j n'est pas égal à son nombre de champ par ligne, le text est écrit avec le séparateur à la suite
          fichier = fichier & tableau(i, j) & charactere
        Else
          'dans l'autre cas, le séparateur n'est pas écrit dans le fichier
          fichier = fichier & tableau(i, j)
        End If

      Next
      'Ici la ligne est réecrite dans le fichier.
      ecrire(nom, fichier)
      fichier = Nothing

    Next

  End Sub

  'cette fonction retourne la dernière ligne d'un fichier
  Public Function retourend(ByVal nom As String) As String

    Dim canal As Integer = -1
    canal = FreeFile()
    Dim chaine As String

    If IO.File.Exists(nom) Then
      If Not (estvide(nom)) Then

        FileOpen(canal, nom, OpenMode.Input)

        Do Until (EOF(canal))
          chaine = LineInput(canal)
        Loop
        FileClose(canal)

        Return chaine
      End If
    End If

  End Function
End Class
