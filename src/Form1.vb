' Declares the controls of a Windows Forms window, releases the components it owns when disposed,
' and holds the state the form's code shares: integer counters, paths to three database files in
' one fixed folder, and one instance each of several helper classes. Field initializers run after
' MyBase.New() and before InitializeComponent, so the helper objects already exist when the
' controls are built. The WithEvents control fields stay Nothing until InitializeComponent assigns
' them, so no code may touch a control before the constructor has finished. Sound is played
' through the Windows multimedia function sndPlaySound, using the flag constants declared with it.
Imports Microsoft.VisualBasic
Imports System
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The base Form is built first, then InitializeComponent creates and lays out the controls;
    ''' code placed before that call would find every control field still Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to each control's events, and assigning a new control
    ''' to one of these fields moves those handlers to it; Friend lets other code in the same
    ''' assembly reach the controls directly.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' MainMenu and MenuItem are the older menu classes, whose menu bar is attached through the
    ''' form's Menu property rather than added as a control.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can update labels and
    ''' picture boxes without marshalling calls.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents label47 As System.Windows.Forms.Label
    Friend WithEvents label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' Container for the non-visual components that need disposing with the form; it may be Nothing
    ''' if none was ever created.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Owned components are released only on an explicit Dispose (disposing True), not on
    ''' finalization, when they may already be gone; the base call runs in both cases so the window
    ''' handle is still freed.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' The Nothing check keeps Dispose from failing when the container was never created.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

    ''' <summary>
    ''' Integer fields without an initializer start at 0, and NB starts as Nothing.
    ''' </summary>
    Private A As Integer
    Private B As Integer
    Private C As Integer
    Private D As Integer
    Private F As Integer
    Private G As Integer
    Private H As Integer
    Private I As Integer
    Private NB As String
    Private W As Integer
    Private X As Integer
    Private Y As Integer
    Private Z As Integer
    Private T As Integer
    Private U As Integer
    Private J As Integer
    Private K As Integer
    Private L As Integer
    Private O As Integer
    Private P As Integer
    Private Q As Integer
    Private R As Integer
    Private S As Integer
    Private V As Integer
    ''' <summary>
    ''' Given an explicit starting value of 0, which is also the Integer default.
    ''' </summary>
    Private test As Integer = 0
    ''' <summary>
    ''' Absolute paths, so the program expects the folder C:\LAM500 on the local drive; all three
    ''' files share it, so moving the data means changing every path.
    ''' </summary>
    Private fichResu As String = "C:\LAM500\RESU.db"
    Private fichUtil As String = "C:\LAM500\UT.db"
    Private fichcel As String = "C:\LAM500\CEL.db"
    ''' <summary>
    ''' Counter starting at 0.
    ''' </summary>
    Private compteur As Integer = 0

    ''' <summary>
    ''' Each helper is created once per form, when the form is constructed, and lives as long as the
    ''' form does.
    ''' </summary>
    Private Op As New options
    Private tx As New textes
    ''' <summary>
    ''' A second, separate protection instance is created as clef below, so state held on one
    ''' instance is not seen through the other unless the class shares it.
    ''' </summary>
    Private protect As New protection
    Private Util As New Utilisateurs
    Private COD As New CODE
    Private TRANS As New Export
    Private clef As New protection
    Private NU As New numeroTube
    Private ls As New listes
    Private ARCHI As New Archives

    ''' <summary>
    ''' Has no initializer, so it starts at 0 like the other Integer fields.
    ''' </summary>
    Private compte As Integer
#Region " Son "
    '##################################################################################################################################################
    '#####################"" On entre la variable pour jouer un son ""##################################################################################
    '##################################################################################################################################################
    Private Declare Function sndPlaySound Lib _
            "WINMM.DLL" Alias "sndPlaySoundA" _
            (ByVal lpszSoundName As String, _
                    ByVal uFlags As Integer) As Integer
    ''' <summary>
    ''' SND_SYNC is zero, so combining it with Or changes nothing; a synchronous call blocks the UI
    ''' thread until the sound ends.
    ''' </summary>
    Const SND_SYNC As Integer = &H0 ' Play synchronously (default).
    ''' <summary>
    ''' Flags combine with Or, for example SND_ASYNC Or SND_NODEFAULT gives &amp;H3: the call
    ''' returns at once while the sound plays.
    ''' </summary>
    Const SND_ASYNC As Integer = &H1 ' Play asynchronously.
    Const SND_NODEFAULT As Integer = &H2 ' Play error sound if sound not found.
    ''' <summary>
    ''' With SND_ASYNC added (SND_ASYNC Or SND_LOOP = &amp;H9) the sound repeats until another
    ''' sndPlaySound call replaces or stops it.
    ''' </summary>
    Const SND_LOOP As Integer = &H8 ' Continuously play sound (repeat).
#End Region
    ''' <summary>
    ''' Unlike the other counters, this one starts at 1.
    ''' </summary>
    Private compteurSon As Integer = 1

End Class
