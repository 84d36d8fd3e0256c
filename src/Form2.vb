''' <summary>
''' Configuration window. Only Form1.ConfigurationToolStripMenuItem_Click names it, and no menu
''' item calls that handler.
''' </summary>
Public Class Form2
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Configuration"
    End Sub
End Class
