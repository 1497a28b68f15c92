Public Class frmGetStarted

    ' One help text per item of lstSteps, in the same order.
    Dim strStepHelp() As String = {
        "Open the Transaction Log (Records > Transaction Log...) and double-click the balance at its top.  Enter what your account holds today; the balance is counted on from that date.",
        "Make a budget with File > New Budget, or let File > New Budget Using Wizard ask for your income, expenses and savings goals.  Keep it with Save Budget.",
        "Each time money comes in or goes out, use Records > Add Transaction... (or Add Transaction on the sidebar).  Choose Income or a budget category, a description and the amount.",
        "Records > Savings Funds... keeps money set aside for a goal.  Budget lines in the SAVINGS category are deposited into their fund every month.",
        "Records > Bill Tracking... lists your bills and when they are due.  Mark a bill as paid when you pay it; bills due soon show in the notifications."}

    Private Sub frmGetStarted_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lstSteps.SelectedIndex = 0
    End Sub

    Private Sub lstSteps_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSteps.SelectedIndexChanged
        lblStepHelp.Text = strStepHelp(lstSteps.SelectedIndex)
    End Sub

    Private Sub cmdShowMe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowMe.Click
        Dim ctlTarget As Control
        ' Each step opens its window the way its menu item does, then the gold frame is laid over
        ' it for two seconds (Mono draws the frame's inside, so it must not stay).
        Select Case lstSteps.SelectedIndex
            Case 0
                frmMain.TransactionLogToolStripMenuItem.PerformClick()
                ctlTarget = frmTransactions.lblBalance
            Case 1
                ctlTarget = frmMain.MainMenuStrip
            Case 2
                frmMain.AddTransactionToolStripMenuItem.PerformClick()
                ctlTarget = frmAddTransaction
            Case 3
                frmMain.SavingsAccountsToolStripMenuItem.PerformClick()
                ctlTarget = frmSavings
            Case Else
                frmMain.BillTrackingToolStripMenuItem.PerformClick()
                ctlTarget = frmBills
        End Select
        ' A window that closed itself on opening (e.g. past the trial limit) gets no frame.
        If ctlTarget.Visible = False Then Exit Sub
        frmWindowHighlighter.TopMost = True
        frmWindowHighlighter.Show()
        ' Windows inside the main window and controls have their bounds in their parent's terms.
        If ctlTarget.Parent Is Nothing Then
            frmWindowHighlighter.Bounds = ctlTarget.Bounds
        Else
            frmWindowHighlighter.Bounds = ctlTarget.Parent.RectangleToScreen(ctlTarget.Bounds)
        End If
        timHighlight.Enabled = False
        timHighlight.Enabled = True
    End Sub

    Private Sub timHighlight_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timHighlight.Tick
        timHighlight.Enabled = False
        frmWindowHighlighter.Hide()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmGetStarted_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frmWindowHighlighter.Hide()
    End Sub
End Class
