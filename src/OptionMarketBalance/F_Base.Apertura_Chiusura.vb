' Handles shutdown of the main form: closing it by any route calls ChiudeSock, and the closed
' handler and the end button then stop the whole process with End.
Imports System.Drawing.Image
Imports System.Data.SqlClient
Imports System.Net.IPAddress
Imports System.Threading
Imports System.Net.NetworkInformation.IPGlobalProperties
Imports System.Net.Sockets
Imports System.IO           ' For the Stream classes
Imports System.Text         ' For Encoding and StringBuilder

Partial Public Class F_Base
    Inherits System.Windows.Forms.Form


    Private Sub F_Base_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

    ''' <summary>
    ''' End stops the application once this form has closed, even if other forms or threads are
    ''' still running.
    ''' </summary>
    Private Sub F_Base_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        End

    End Sub

    Private Sub F_Base_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ChiudeSock()
    End Sub

    ''' <summary>
    ''' End does not raise the form's closing events, so ChiudeSock must be called here before it.
    ''' </summary>
    Private Sub Cmd_End_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_End.Click

        ChiudeSock()
        End
    End Sub




End Class
