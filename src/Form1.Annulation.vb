' Manages the form's saved result records, the validation of the six cell lists, opening the help
' document and the key sound. enregResu joins twenty-four label texts with "|" and hands the line
' to tx.ecrire for C:\LAM500\res.txt. lectureresu splits the string returned by tx.retourend back
' into the same labels in the same order, so the two field orders must stay in step. Button8_Click
' rebuilds the current line, passes it to tx.supprimmeLigne, reloads the labels and parses twelve
' of them into form variables.
Imports System.Windows.Forms
Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns False while Button2 is visible, or while any combo reads "-Aucune-" but its paired
    ''' label is not "0" (ComboBox1–Label30, 2–31, 3–33, 4–61, 5–62, 6–63). An exception leaves the
    ''' result at its default, False.
    ''' </summary>
    Private Function VerifCells() As Boolean
        Try
            If Button2.Visible Then VerifCells = False : Exit Function
            If ComboBox1.Text = "-Aucune-" And Label30.Text <> "0" Then VerifCells = False : Exit Function
            If ComboBox2.Text = "-Aucune-" And Label31.Text <> "0" Then VerifCells = False : Exit Function
            If ComboBox3.Text = "-Aucune-" And Label33.Text <> "0" Then VerifCells = False : Exit Function
            If ComboBox4.Text = "-Aucune-" And Label61.Text <> "0" Then VerifCells = False : Exit Function
            If ComboBox5.Text = "-Aucune-" And Label62.Text <> "0" Then VerifCells = False : Exit Function
            If ComboBox6.Text = "-Aucune-" And Label63.Text <> "0" Then VerifCells = False : Exit Function
            VerifCells = True
        Catch
        End Try
    End Function

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        Try
            tx.ChargerProg("C:\Program Files\Internet Explorer\IEXPLORE.EXE", "C:\LAM500\LAM500.pdf")
        Catch
            MessageBox.Show("Impossible d'ouvrir Internet Explorer", "Attention", MessageBoxButtons.OK)
        End Try
        ' ReInitTimer sits outside the Try, so it runs whether the launch succeeded or not.
        ReInitTimer()
    End Sub

    ''' <summary>
    ''' This field order defines the record layout that lectureresu reads back by position 0 to 23.
    ''' The trailing "|" makes Split return 25 pieces, the last one empty.
    ''' </summary>
    Private Sub enregResu()
        Try
            Dim mot As String
            mot = Label2.Text & "|" & Label4.Text & "|" & Label6.Text & "|" & Label8.Text & "|" & Label17.Text & "|" & Label28.Text & "|" & Label29.Text & "|" & Label32.Text & "|" & Label52.Text & "|" & Label53.Text & "|" & Label54.Text & "|" & Label9.Text & "|" & Label11.Text & "|" & Label12.Text & "|" & Label13.Text & "|" & Label14.Text & "|" & Label18.Text & "|" & Label30.Text & "|" & Label31.Text & "|" & Label33.Text & "|" & Label61.Text & "|" & Label62.Text & "|" & Label63.Text & "|" & Label15.Text & "|"
            tx.ecrire("C:\LAM500\res.txt", mot)
        Catch
        End Try
    End Sub

    Private Sub lectureresu()
        Try
            Dim fich As String
            Dim resu As String
            Dim sep(0) As Char
            Dim mots() As String

            sep(0) = "|"
            fich = "C:\LAM500\res.txt"
            resu = tx.retourend(fich)
            ' Twenty-four values plus the trailing separator give 25 elements, and index 24 is
            ' ignored. A line with fewer fields throws IndexOutOfRangeException, so the labels
            ' assigned before it change and the rest keep their old text.
            mots = resu.Split(sep)
            Label2.Text = mots(0)
            Label4.Text = mots(1)
            Label6.Text = mots(2)
            Label8.Text = mots(3)
            Label17.Text = mots(4)
            Label28.Text = mots(5)
            Label29.Text = mots(6)
            Label32.Text = mots(7)
            Label52.Text = mots(8)
            Label53.Text = mots(9)
            Label54.Text = mots(10)
            Label9.Text = mots(11)
            Label11.Text = mots(12)
            Label12.Text = mots(13)
            Label13.Text = mots(14)
            Label14.Text = mots(15)
            Label18.Text = mots(16)
            Label30.Text = mots(17)
            Label31.Text = mots(18)
            Label33.Text = mots(19)
            Label61.Text = mots(20)
            Label62.Text = mots(21)
            Label63.Text = mots(22)
            Label15.Text = mots(23)

        Catch
        End Try
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim attend As New wait
        Try
            If tx.estvide("C:\LAM500\res.txt") Then
                Exit Sub
            End If
            ' With only one stored line, initialisation(1) runs instead of removing and reloading.
            If tx.NbLignes("C:\LAM500\res.txt") = 1 Then
                initialisation(1)
            Else
                attend.Show()
                Dim a As String
                ' This must match enregResu's field order and trailing separator exactly, because
                ' this text identifies the line passed to tx.supprimmeLigne.
                a = Label2.Text & "|" & Label4.Text & "|" & Label6.Text & "|" & Label8.Text & "|" & Label17.Text & "|" & Label28.Text & "|" & Label29.Text & "|" & Label32.Text & "|" & Label52.Text & "|" & Label53.Text & "|" & Label54.Text & "|" & Label9.Text & "|" & Label11.Text & "|" & Label12.Text & "|" & Label13.Text & "|" & Label14.Text & "|" & Label18.Text & "|" & Label30.Text & "|" & Label31.Text & "|" & Label33.Text & "|" & Label61.Text & "|" & Label62.Text & "|" & Label63.Text & "|" & Label15.Text & "|"
                tx.supprimmeLigne("C:\LAM500\res.txt", a)
                lectureresu()
                ' Integer.Parse throws on empty or non-numeric text. The Catch only closes the
                ' wait form, so variables assigned before the failing label keep their new values.
                T = Integer.Parse(Label9.Text)
                W = Integer.Parse(Label2.Text)
                X = Integer.Parse(Label4.Text)
                Y = Integer.Parse(Label6.Text)
                Z = Integer.Parse(Label8.Text)
                U = Integer.Parse(Label17.Text)
                J = Integer.Parse(Label28.Text)
                K = Integer.Parse(Label29.Text)
                L = Integer.Parse(Label32.Text)
                R = Integer.Parse(Label52.Text)
                S = Integer.Parse(Label53.Text)
                V = Integer.Parse(Label54.Text)

                attend.Close()
            End If
        Catch
            attend.Close()
        End Try
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Try
            If Button9.Text = "Choisir" Then
                Button9.Text = "Valider"
                ComboBox4.Enabled = True
                ComboBox5.Enabled = True
                ComboBox6.Enabled = True
            Else
                ' The caption is set to "Choisir" first and put back to "Valider" by each failed
                ' check, so a rejected choice stays in validation mode for the next click.
                Button9.Text = "Choisir"
                If verifListe(ComboBox1) = False Then Button9.Text = "Valider" : Exit Sub
                If verifListe(ComboBox2) = False Then Button9.Text = "Valider" : Exit Sub
                If verifListe(ComboBox3) = False Then Button9.Text = "Valider" : Exit Sub
                If verifListe(ComboBox4) = False Then Button9.Text = "Valider" : Exit Sub
                If verifListe(ComboBox5) = False Then Button9.Text = "Valider" : Exit Sub
                If verifListe(ComboBox6) = False Then Button9.Text = "Valider" : Exit Sub
                If verifcell() = False Then MessageBox.Show("des cellules identiques sont sélectionnées", "Attention", MessageBoxButtons.OK) : Button9.Text = "Valider" : Exit Sub
                ComboBox4.Enabled = False
                ComboBox5.Enabled = False
                ComboBox6.Enabled = False
            End If
        Catch
            If ComboBox4.Enabled = True And _
                    ComboBox5.Enabled = True And _
                    ComboBox6.Enabled = True Then
                Button9.Text = "valider"
            Else
                Button9.Text = "Choisir"
            End If
        End Try
    End Sub

    Private Sub SonTouche()
        Try
            ' SND_ASYNC returns without waiting for playback, and SND_NODEFAULT plays nothing when
            ' the file is missing. A missing wav is therefore silent, and only an exception falls
            ' back to Beep.
            sndPlaySound("C:\LAM500\TOUCHE.wav", SND_ASYNC Or SND_NODEFAULT)

        Catch ex As Exception
            Beep()
        End Try

    End Sub

End Class
