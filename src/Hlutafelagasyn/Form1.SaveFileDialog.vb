Option Explicit On
Option Strict On

Imports Excel = Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop.Excel
Imports ASNA.DataGate.Client

Namespace Hlutafelagasyn
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' FileOk is raised only when the user accepts a file name, not on Cancel, so FileOkClicked
    ''' records an accepted choice; e.Cancel stays False, so the dialog closes.
    ''' </summary>
    Private Sub saveFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles saveFileDialog1.FileOk
        FileOkClicked = True
    End Sub

End Class
End Namespace
