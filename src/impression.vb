' Shows the lines of C:\LAM500\imprime.txt in ListBox1 when the form loads and prints the same
' file on request. FichierImprimer opens the file into the monFichier field and calls Print. The
' PrintDocument then raises PrintPage once per page, and each call keeps reading from that shared
' reader where the previous page stopped. The reader must be open before Print and is closed only
' after Print returns.
Imports System.IO
Public Class impression

    Private WithEvents monPrintDOc As System.Drawing.Printing.PrintDocument
    Private monFichier As System.IO.StreamReader

    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Long, _
                                            ByVal lpOperation As String, ByVal lpFile As String, _
                                            ByVal lpParameters As String, ByVal lpDirectory As String, ByVal _
                                            nShowCmd As Long) As Long

    Const SW_SHOWNORMAL = 1

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "fichier"
    Private Sub FichierImprimer()
        monPrintDOc = New System.Drawing.Printing.PrintDocument
        Dim monDlgImp As PrintDialog
        monDlgImp = PrintDialog1
        With monDlgImp
            .Document = monPrintDOc
            ' Only the whole file is printed, so neither a selection nor a page range is offered.
            .AllowSelection = False
            .AllowSomePages = False
            ' Cancelling the dialog only shows a message, so no file is opened and nothing prints.
            If .ShowDialog() <> DialogResult.OK Then
                MessageBox.Show("choix <> OK", "")
            Else
                monPrintDOc.PrinterSettings = .PrinterSettings
                monPrintDOc.DocumentName = "imprimé sur " & .PrinterSettings.PrinterName
                monFichier = File.OpenText("C:\LAM500\imprime.txt")
                monPrintDOc.Print()
                monFichier.Close()
            End If
        End With
        monDlgImp = Nothing
    End Sub
#End Region

#Region "Déclencheur Impression"
    Private Sub monPrintDOc_printpage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles monPrintDOc.PrintPage
        Dim font As System.Drawing.Font
        font = New System.Drawing.Font("courier new", 10)
        Dim hauteurLigne As Single
        Dim lineI, linemax As Int32
        Dim pointF As PointF
        Dim r As Int32
        Dim rectF As RectangleF
        Dim s As String

        hauteurLigne = font.GetHeight(e.Graphics)
        r = 0
        ' The quotient is rounded to the nearest integer on assignment, not truncated. A margin
        ' height of 900 with 16-unit lines gives 56.25, so each page holds 56 lines.
        linemax = e.MarginBounds.Height / hauteurLigne
        While monFichier.Peek <> -1
            s = monFichier.ReadLine
            pointF = New PointF(e.MarginBounds.Left, _
                                           e.MarginBounds.Top + r * hauteurLigne)
            rectF.Location = pointF
            rectF.Width = e.MarginBounds.Width
            rectF.Height = hauteurLigne
            e.Graphics.DrawString(s, font, Brushes.Black, rectF)
            r += 1
            ' A page stops after linemax lines.
            If r >= linemax Then Exit While

        End While
        ' More pages are requested only while the reader still has unread characters, so the next
        ' PrintPage call continues from the following line.
        e.HasMorePages = monFichier.Peek <> -1
    End Sub
#End Region

    Private Sub impression_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim fich As Integer
        ' FreeFile supplies an unused file number for the FileOpen, LineInput and FileClose calls.
        fich = FreeFile()
        FileOpen(fich, "C:\LAM500\imprime.txt", OpenMode.Input, OpenAccess.Default, OpenShare.Default)
        While Not EOF(fich)
            Me.ListBox1.Items.Add(LineInput(fich))
        End While
        FileClose(fich)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.ListBox1.Items.Clear()
        Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Call FichierImprimer()
    End Sub
End Class
