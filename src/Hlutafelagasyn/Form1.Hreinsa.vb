' Clears the kennitala entry field when the clear button is pressed.
Imports ASNA.DataGate.Client
Imports ASNA.DataGateWeb.Client


Namespace Hlutafelagasyn
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Hreinsa innslátt "

    Private Sub btnHreinsa_Click(sender As Object, e As EventArgs) Handles btnHreinsa.Click
        txtKennitala.Text = ""
        ' Focus goes back to the emptied field so a new value can be typed at once.
        txtKennitala.Focus()
    End Sub
#End Region
    ''' <summary>
    ''' Changing radioTS runs no code in this handler.
    ''' </summary>
    Private Sub radioTS_CheckedChanged(sender As Object, e As EventArgs) Handles radioTS.CheckedChanged

    End Sub
End Class
End Namespace
