''' <summary>
''' A four-step wizard that fills the budget window's income and expense grids from the user's
''' choices and registers the chosen savings goals in a shared savings-accounts text file.
''' cmdNext_Click uses intStepNum to decide which panel's input to commit and which panel to show
''' next, and after every click it marks the budget as changed and refreshes its summary and chart.
''' Step 3 calls WriteSavingsGoal for each goal before reading the whole file back into expense
''' rows, so new goals appear in the grid. Both routines use file number 1 and overwrite the same
''' class-level record fields. The borderless form can be dragged by shpForm.
''' </summary>
Public Class frmBudgetAssistant
    ''' <summary>
    ''' Where the mouse was pressed relative to shpForm, kept so the form moves without jumping to
    ''' the cursor.
    ''' </summary>
    Dim intX, intY As Integer
    ''' <summary>
    ''' True only between MouseDown and MouseUp on shpForm, so plain hovering does not move the
    ''' form.
    ''' </summary>
    Dim booFormFrame As Boolean = False
    ''' <summary>
    ''' Current wizard page, from 1 to 4. It selects what cmdNext_Click does.
    ''' </summary>
    Dim intStepNum As Integer
    ''' <summary>
    ''' One savings-account record, with its five fields in file order. Every Input loop and
    ''' WriteSavingsGoal overwrite these, so they hold only the last record touched.
    ''' </summary>
    Dim strSavName As String = "", strStartDate As String = "", sinDepAmt As Single, sinSavBalance As Single, strDateLastDeposit As String = ""

    Private Sub shpForm_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles shpForm.MouseDown
        booFormFrame = True
        intX = e.X
        intY = e.Y
    End Sub

    Private Sub shpForm_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles shpForm.MouseMove
        If booFormFrame Then
            ' With a grab point of (20, 5) and the cursor at screen (500, 300), the form moves to
            ' Left 480 and Top 295.
            Me.Left = Control.MousePosition.X - intX
            Me.Top = Control.MousePosition.Y - intY
        End If
    End Sub

    Private Sub shpForm_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles shpForm.MouseUp
        booFormFrame = False
    End Sub

    Private Sub frmBudgetAssistant_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        intStepNum = 1
        panStep1.BringToFront()
        If My.Settings.booShowSideBar = True Then
            ' The wizard is placed 120 pixels further right when the main form's side bar is
            ' shown.
            Me.Location = New Point(frmMain.Left + 130, frmMain.Top + 200)
        Else
            Me.Location = New Point(frmMain.Left + 10, frmMain.Top + 200)
        End If
    End Sub

    Private Sub cmdNext_Click(sender As System.Object, e As System.EventArgs) Handles cmdNext.Click
        Dim intIndex As Integer
        If intStepNum = 1 Then
            panStep1.BringToFront()
            ' With a second income amount of 0, two rows remain and only row 0 is filled. A
            ' non-zero second amount adds a row and fills row 1. Val gives 0 for empty text.
            frmBudget.fxgIncome.RowCount = 2
            frmBudget.fxgIncome.Rows(0).SetValues(txtIncomeSource.Text, Val(RemNonNums(txtIncAmount.Text)))
            If Val(RemNonNums(txtIncAmount2.Text)) <> 0 Then
                frmBudget.fxgIncome.RowCount = 3
                frmBudget.fxgIncome.Rows(1).SetValues(txtIncomeSource2.Text, Val(RemNonNums(txtIncAmount2.Text)))
            End If
            intStepNum = 2
            panStep2.BringToFront()
        ElseIf intStepNum = 2 Then
            For intIndex = 0 To lstExpenses.Items.Count - 1
                If lstExpenses.GetSelected(intIndex) Then
                    With frmBudget
                        .fxgExpBudget.Rows.Add()
                        ' Categories follow the list position of the item, not its text. For
                        ' example, index 14 becomes "Food" and index 22 or higher becomes
                        ' "Miscellaneous".
                        Select Case intIndex
                            Case 0, 1, 2, 3
                                strCategory = "Housing"
                            Case 4, 5, 6, 7, 8, 9, 10, 11, 12
                                strCategory = "Utilities"
                            Case 13, 14, 15
                                strCategory = "Food"
                            Case 16, 17, 18, 19, 20, 21
                                strCategory = "Transportation"
                            Case Else
                                strCategory = "Miscellaneous"
                        End Select
                        ' Rows.Add leaves the new row second from last, so each value is written
                        ' at RowCount - 2. If the grid had 5 rows before the add, the values go
                        ' into index 4.
                        .fxgExpBudget.Item(0, .fxgExpBudget.RowCount - 2).Value = lstExpenses.Items(intIndex).ToString
                        .fxgExpBudget.Item(1, .fxgExpBudget.RowCount - 2).Value = "0.00"
                        .fxgExpBudget.Item(2, .fxgExpBudget.RowCount - 2).Value = "< FIXED"
                        .fxgExpBudget.Item(3, .fxgExpBudget.RowCount - 2).Value = 0
                        .fxgExpBudget.Item(4, .fxgExpBudget.RowCount - 2).Value = strCategory
                        .fxgExpBudget.Item(4, .fxgExpBudget.RowCount - 2).Style.BackColor = Color.FromArgb(255, 192, 128)
                    End With
                End If
            Next
            intStepNum = 3
            panStep3.BringToFront()
        ElseIf intStepNum = 3 Then
            For intIndex = 0 To lstSavingsGoals.Items.Count - 1
                If lstSavingsGoals.GetSelected(intIndex) Then
                    WriteSavingsGoal(lstSavingsGoals.Items(intIndex).ToString)
                End If
            Next
            ' Empty boxes and boxes still showing the placeholder text are skipped.
            If txtOtherSavings1.Text <> "" And txtOtherSavings1.Text <> "Other Savings Goal" Then
                WriteSavingsGoal(txtOtherSavings1.Text)
            End If
            If txtOtherSavings2.Text <> "" And txtOtherSavings2.Text <> "Other Savings Goal" Then
                WriteSavingsGoal(txtOtherSavings2.Text)
            End If
            ' Every record in the file becomes a green SAVINGS row, both goals that existed before
            ' and those just written.
            If IO.File.Exists(CommonDirectory & "\SavingsAccounts.txt") Then
                ' File number 1 may still be open from an earlier routine, so it is closed before
                ' reopening.
                FileClose(1)
                FileOpen(1, (CommonDirectory & "\SavingsAccounts.txt"), OpenMode.Input)
                Do Until EOF(1)
                    Input(1, strSavName)
                    Input(1, strStartDate)
                    Input(1, sinDepAmt)
                    Input(1, sinSavBalance)
                    Input(1, strDateLastDeposit)
                    With frmBudget
                        .fxgExpBudget.Rows.Add()
                        .fxgExpBudget.Item(0, .fxgExpBudget.RowCount - 2).Value = strSavName
                        .fxgExpBudget.Item(1, .fxgExpBudget.RowCount - 2).Value = "0.00"
                        .fxgExpBudget.Item(2, .fxgExpBudget.RowCount - 2).Value = "< FIXED"
                        .fxgExpBudget.Item(3, .fxgExpBudget.RowCount - 2).Value = 0
                        .fxgExpBudget.Item(4, .fxgExpBudget.RowCount - 2).Value = "SAVINGS"
                        .fxgExpBudget.Item(4, .fxgExpBudget.RowCount - 2).Style.BackColor = Color.LightGreen
                    End With
                Loop
                FileClose(1)
            End If
            intStepNum = 4
            panStep4.BringToFront()
            ' The next click runs the step-4 branch, which closes the wizard.
            cmdNext.Text = "Finish"
        ElseIf intStepNum = 4 Then
            Close()
        End If
        'The budget window must offer to save what the wizard put in, and show it in the summary and pie
        booBudgetChangesMade = True
        frmBudget.CalcSummary()
        frmBudget.UpdateChart()
    End Sub

    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click
        If MessageBox.Show("Are you sure you want to quit the wizard?", "MoneyPlan", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Appends a savings goal to SavingsAccounts.txt unless a record with exactly that name is
    ''' already there. It scans every record first, so a duplicate name writes nothing.
    ''' </summary>
    Private Sub WriteSavingsGoal(ByVal strSavNameSource As String)
        Dim booSavExists As Boolean = False
        If IO.File.Exists(CommonDirectory & "\SavingsAccounts.txt") Then
            FileClose(1)
            FileOpen(1, (CommonDirectory & "\SavingsAccounts.txt"), OpenMode.Input)
            Do Until EOF(1)
                Input(1, strSavName)
                Input(1, strStartDate)
                Input(1, sinDepAmt)
                Input(1, sinSavBalance)
                Input(1, strDateLastDeposit)
                If strSavName = strSavNameSource Then
                    booSavExists = True
                End If
            Loop
            FileClose(1)
        End If
        If booSavExists = False Then
            strSavName = strSavNameSource
            ' A new goal starts with today's date as both its start date and last-deposit date,
            ' and with a zero deposit and zero balance.
            strStartDate = Format(Today, "dd-MMM-yy")
            sinDepAmt = 0
            sinSavBalance = 0
            strDateLastDeposit = Format(Today, "dd-MMM-yy")
            FileClose(1)
            FileOpen(1, (CommonDirectory & "\SavingsAccounts.txt"), OpenMode.Append)
            WriteLine(1, strSavName, strStartDate, sinDepAmt, sinSavBalance, strDateLastDeposit)
            FileClose(1)
            ' Output mode creates an empty per-goal file named after the goal. This runs only for
            ' new goals, so existing files are never truncated.
            FileOpen(1, (CommonDirectory & "\SavingsAccounts - " & strSavName & ".txt"), OpenMode.Output)
            FileClose(1)
        End If
    End Sub
End Class
