' Stand-in for wyDay.Controls.AutomaticUpdater (not served by any registry). Its update server
' can't be had here, so this is a plain, empty control that keeps what the designer sets.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace wyDay.Controls

    Public Class AutomaticUpdater
        Inherits Control
        Implements ISupportInitialize

        Public Property ContainerForm() As Form
        Public Property GUID() As String
        Public Property ToolStripItem() As ToolStripMenuItem
        Public Property wyUpdateCommandline() As String

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
