Partial Public Class wait
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The window's size, opacity and centring are set only by InitializeComponent.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

    End Sub

End Class
