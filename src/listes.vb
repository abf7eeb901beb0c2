''' <summary>
''' Loads text files line by line into list and combo boxes and writes a list box back to a file.
''' chargementListe and chargementListep clear the list before reading. chargementcombo appends to
''' the existing items and skips lines equal to "ptitblio". chargementListep adds tx.mot2(place,
''' line) in place of the raw line. Any exception ends the method silently.
''' </summary>
Public Class listes
    Dim tx As New textes()
    Sub chargementListe(ByVal nom As String, ByVal liste As ListBox)
        Try
            Dim num As Integer
            Dim mot As String
            liste.Items.Clear()
            num = FreeFile()
            FileOpen(num, nom, OpenMode.Input, OpenAccess.Default, OpenShare.Default)
            While Not EOF(num)
                mot = LineInput(num)

                liste.Items.Add(mot)
            End While
            FileClose(num)
        Catch
        End Try
    End Sub

    Sub ecritureListe(ByVal nom As String, ByVal liste As ListBox)
        Try
            Dim mot As String
            ' tx.creer(nom) is called once before the loop, then each item is passed to tx.ecrire
            ' in list order.
            tx.creer(nom)
            For i As Integer = 0 To liste.Items.Count - 1

                ' Each item is read as Object and converted implicitly to String.
                mot = liste.Items.Item(i)
                tx.ecrire(nom, mot)
            Next

        Catch
        End Try

    End Sub

    Sub chargementcombo(ByVal nom As String, ByVal liste As ComboBox)
        Try
            Dim num As Integer
            Dim mot As String
            num = FreeFile()
            FileOpen(num, nom, OpenMode.Input, OpenAccess.Default, OpenShare.Default)
            While Not EOF(num)
                mot = LineInput(num)
                If mot <> "ptitblio" Then liste.Items.Add(mot)
            End While
            FileClose(num)
        Catch
        End Try
    End Sub

    Sub chargementListep(ByVal nom As String, ByVal liste As ListBox, ByVal place As Integer)
        Try
            Dim num As Integer
            Dim mot As String
            liste.Items.Clear()
            num = FreeFile()
            FileOpen(num, nom, OpenMode.Input, OpenAccess.Default, OpenShare.Default)
            While Not EOF(num)
                mot = LineInput(num)

                liste.Items.Add(tx.mot2(place, mot))
            End While
            FileClose(num)
        Catch

        End Try
    End Sub


End Class 'listes
