Public Class frmSavedBudgets
    Dim strBudgetNames As String = ""

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        frmMain.Enabled = True
        Me.Close()
    End Sub

    Private Sub frmSavedBudgets_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frmMain.Enabled = True
        UpdateBudgetList()
    End Sub

    Private Sub frmSavedBudgets_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If System.IO.File.Exists(CommonDirectory & "\BudgetFileRegistry.txt") Then
            FileClose(1)
            FileOpen(1, CommonDirectory & "\BudgetFileRegistry.txt", OpenMode.Input)

            'Get a list of the budget names
            Do Until EOF(1)
                Input(1, strBudgetNames)
                lstBudgets.Items.Add(strBudgetNames)

            Loop
            FileClose(1)
            If lstBudgets.Items.Count > 0 Then
                lstBudgets.SelectedIndex = 0
            End If
        End If


    End Sub

    Private Sub cmdOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOpen.Click
        'Open selected budget file
        If lstBudgets.Text <> "" Then
            ' The budget window is closed before the switch, so its "Save Changes?" saves into
            ' the budget it shows. Mono closes no child of a disabled main window.
            frmMain.Enabled = True
            frmBudget.Close()

            My.Settings.BudgetInUse = lstBudgets.Text
            strRealBudgetInUse = My.Settings.BudgetInUse
            UpdateTransactions()

            Me.Close()
            ' Showing frmBudget again loads it with the newly chosen budget.
            frmBudget.Show()
            booBudgetChangesMade = False

        End If
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        Dim intAnswer As Integer = MsgBox("Are you sure you want to delete this budget? (" & lstBudgets.Text & ")  This cannot be undone.", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Delete Budget")

        ' With no budget selected there is nothing to delete.
        If intAnswer = MsgBoxResult.Ok And lstBudgets.SelectedIndex <> -1 Then
            'OK button was pressed.  Delete files.

            'Delete all files that exist for the budget in the registry
            If System.IO.File.Exists(CommonDirectory & "\" & lstBudgets.Text & "_Bud.txt") Then
                Kill(CommonDirectory & "\" & lstBudgets.Text & "_Bud.txt")
            End If
            If System.IO.File.Exists(CommonDirectory & "\" & lstBudgets.Text & "_Cat.txt") Then
                Kill(CommonDirectory & "\" & lstBudgets.Text & "_Cat.txt")
            End If
            If System.IO.File.Exists(CommonDirectory & "\" & lstBudgets.Text & "_Inc.txt") Then
                Kill(CommonDirectory & "\" & lstBudgets.Text & "_Inc.txt")
            End If

            If System.IO.File.Exists(CommonDirectory & "\BudgetFileRegistry.txt") Then
                'Now delete the budget from the registry
                FileClose(1, 2)
                FileOpen(1, CommonDirectory & "\BudgetFileRegistry.txt", OpenMode.Input)
                FileOpen(2, CommonDirectory & "\BudgetFileRegistry - Buf.txt", OpenMode.Output)

                Do Until EOF(1)
                    Input(1, strBudgetNames)
                    If strBudgetNames <> lstBudgets.Text Then
                        ' Write quotes each name so that Input can read it back. Every matching
                        ' entry is dropped, including duplicates.
                        Write(2, strBudgetNames)
                    End If
                Loop
                FileClose(1, 2)
                Kill(CommonDirectory & "\BudgetFileRegistry.txt")
                My.Computer.FileSystem.RenameFile(CommonDirectory & "\BudgetFileRegistry - Buf.txt", "BudgetFileRegistry.txt")
            End If

            ' Remove from the main combo first, because removing from lstBudgets shifts
            ' SelectedIndex. This assumes both lists hold the budgets in the same order.
            frmMain.ToolStripCmbBudgets.Items.RemoveAt(lstBudgets.SelectedIndex)
            lstBudgets.Items.RemoveAt(lstBudgets.SelectedIndex)
        End If
    End Sub
End Class
