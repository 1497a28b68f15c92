Imports System
Imports System.Data.OleDb
Imports System.Threading
Imports System.Math
Imports System.Drawing.Printing
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Window Events"

    Private Sub frmMain_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' remember the budget currently in use
        My.Settings.BudgetInUse = strRealBudgetInUse
        ' Mono raises no FormClosing on the owned Notepad, so it is closed here to save its text
        If frmNotepad.Visible Then frmNotepad.Close()
    End Sub

#End Region

End Class
