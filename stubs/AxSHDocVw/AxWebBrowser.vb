' Stand-in for the web browser ActiveX control, a renderer that is not on this machine: a plain
' control that shows the address it was last sent to and gives it back as LocationURL.
Public Class AxWebBrowser
    Inherits System.Windows.Forms.Label
    Implements System.ComponentModel.ISupportInitialize

    Public Sub Navigate(ByVal URL As String)
        Me.Text = URL
    End Sub

    Public ReadOnly Property LocationURL() As String
        Get
            Return Me.Text
        End Get
    End Property

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class
