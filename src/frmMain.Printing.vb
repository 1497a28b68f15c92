' Handles switching budgets, a few menu toggles, navigation from notifications, and printing for
' the main window. Picking a budget in the toolbar combo stores it in settings and copies its
' _Bud, _Inc and _Cat text files into a HistoricalBudgets folder, stamped with the month and year.
' It then reloads transactions and reopens the budget window if that window was active. Printing
' depends on the shared intPrintWhat flag, which the summary-sheet menu sets to 1 before calling
' Print. PrintPage branches on that flag to draw a quick card (1), a snapshot of the budget window
' (2) or a month end report (3). The report reads the budget's text files through file number 1
' and borrows the budget window's pie chart, restyling it for print and then restoring it.
Imports System.IO
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices.Marshal
Imports Microsoft.VisualBasic


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Setting booUpdatingControl to True before changing the combo in code skips the whole reload.
    ''' An empty selection skips it too.
    ''' </summary>
    Private Sub ToolStripCmbBudgets_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripCmbBudgets.SelectedIndexChanged

        If ToolStripCmbBudgets.Text <> "" And booUpdatingControl = False Then
            ' The budget window is closed so it can be rebuilt for the new budget. It is shown
            ' again at the end only if it was the active form at this point.
            Dim booBudgetIsOpen As Boolean = False
            If frmActiveForm Is frmBudget Then
                booBudgetIsOpen = True
            End If
            frmBudget.Close()
            My.Settings.BudgetInUse = ToolStripCmbBudgets.Text

            ' strRealBudgetInUse is the name the month end report uses to find the _Inc, _Cat and
            ' _Bud files.
            strRealBudgetInUse = My.Settings.BudgetInUse

            ' CreateDirectory does nothing if the folder already exists. Snapshot names hold the
            ' unpadded month followed by the year, and no budget name. With overwrite set to True,
            ' each month keeps only the files of the budget selected last in that month.
            My.Computer.FileSystem.CreateDirectory(CommonDirectory & "\HistoricalBudgets")
            If File.Exists(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Bud.txt") Then
                My.Computer.FileSystem.CopyFile(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Bud.txt", CommonDirectory & "\HistoricalBudgets\Historical Budget_" & Today.Month & Today.Year & "_Bud.txt", True)
            End If

            If File.Exists(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Inc.txt") Then
                My.Computer.FileSystem.CopyFile(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Inc.txt", CommonDirectory & "\HistoricalBudgets\Historical Budget_" & Today.Month & Today.Year & "_Inc.txt", True)
            End If

            If File.Exists(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Cat.txt") Then
                My.Computer.FileSystem.CopyFile(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Cat.txt", CommonDirectory & "\HistoricalBudgets\Historical Budget_" & Today.Month & Today.Year & "_Cat.txt", True)
            End If


            ' Reloads transactions for the new budget. The changes flag is then cleared, so the
            ' switch itself does not count as an unsaved edit.
            UpdateTransactions()
            booBudgetChangesMade = False
            If booBudgetIsOpen Then
                frmBudget.Show()
                frmBudget.BringToFront()
                frmActiveForm = frmBudget
            End If
        End If
        ' Tag is updated even when the reload was skipped.
        ToolStripCmbBudgets.Tag = ToolStripCmbBudgets.Text
    End Sub

    ''' <summary>
    ''' Flips the checkmark and the saved setting together so the menu and the setting always agree.
    ''' </summary>
    Private Sub AutoPayBillsMarkedAsAutomaticWithdrawlToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoPayBillsMarkedAsAutomaticWithdrawlToolStripMenuItem.Click
        If AutoPayBillsMarkedAsAutomaticWithdrawlToolStripMenuItem.Checked Then
            AutoPayBillsMarkedAsAutomaticWithdrawlToolStripMenuItem.Checked = False
            My.Settings.booAutoPayBills = False
        Else
            AutoPayBillsMarkedAsAutomaticWithdrawlToolStripMenuItem.Checked = True
            My.Settings.booAutoPayBills = True
        End If
    End Sub

    Private Sub NotepadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotepadToolStripMenuItem.Click
        frmNotepad.Show()
    End Sub

    ''' <summary>
    ''' The sidebar follows the budget button's width plus 5 pixels. The notifications panel is
    ''' moved to 50 pixels above the bottom only while it is visible.
    ''' </summary>
    Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        SideBar.Width = toolbuttonBudget.Width + 5
        If conNotifications.Visible Then conNotifications.Top = Me.Height - conNotifications.Height - 50
    End Sub

    Private Sub ImportTransactionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportTransactionsToolStripMenuItem.Click
        frmImport.Show()
    End Sub

    Private Sub lstNotifications_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstNotifications.DoubleClick
        ' Routes on the start of the selected text. A first four characters of "Bill" opens the
        ' bills window, and "You have gone over" opens transactions. Any other text does nothing.
        If Mid(lstNotifications.Text, 1, 4) = "Bill" Then
            frmBills.Show()
            frmBills.BringToFront()
            frmActiveForm = frmBills
        ElseIf Mid(lstNotifications.Text, 1, 18) = "You have gone over" Then
            frmTransactions.Show()
            frmTransactions.BringToFront()
            frmActiveForm = frmTransactions
        End If
    End Sub

    ''' <summary>
    ''' Same toggle pattern as auto-pay: the setting and the checkmark are flipped in step.
    ''' </summary>
    Private Sub ShowCommentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowCommentsToolStripMenuItem.Click
        If My.Settings.booShowComments Then
            My.Settings.booShowComments = False
            ShowCommentsToolStripMenuItem.Checked = False
        Else
            My.Settings.booShowComments = True
            ShowCommentsToolStripMenuItem.Checked = True
        End If
    End Sub


    ''' <summary>
    ''' The printer name, copy count and landscape orientation are set before Print. intPrintWhat
    ''' must be 1 before Print is called, because PrintPage reads it to pick the layout. Any
    ''' exception, whether from the dialog or from printing, ends in the same generic message.
    ''' </summary>
    Private Sub PrintSummarySheetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintSummarySheetToolStripMenuItem.Click

        Try
            Dim ReturnVal As DialogResult = PrintDialog.ShowDialog()

            If ReturnVal = DialogResult.OK Then
                PrintDocument.PrinterSettings.PrinterName = PrintDialog.PrinterSettings.PrinterName
                PrintDocument.PrinterSettings.Copies = PrintDialog.PrinterSettings.Copies
                PrintDocument.DefaultPageSettings.Landscape = True
                PrintDocument.DocumentName = "Budget Summary Sheet - " & Today
                intPrintWhat = 1
                PrintDocument.Print()
            End If
        Catch ex As Exception
            MsgBox("Print failed", MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    Private Sub PrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument.PrintPage

        ' These fonts are created for each page and disposed at the end of the handler, whatever
        ' the branch.
        Dim FontExample1 As New Font("Ariel", 14, FontStyle.Bold)
        Dim FontExample2 As New Font("Ariel", 12, FontStyle.Bold)
        Dim FontExample3 As New Font("Ariel", 10)
        'Mono draws a printer page's text in points and its shapes in hundredths of an inch: points scaled to hundredths serve both
        e.Graphics.PageUnit = GraphicsUnit.Point
        ' One unit becomes 0.72 point, which is one hundredth of an inch. All coordinates below
        ' are therefore in hundredths of an inch: the 750-wide report band spans 7.5 inches.
        e.Graphics.ScaleTransform(0.72, 0.72)

        ' Values other than 1, 2 or 3 print a blank page. e.HasMorePages is never set, so every
        ' job is a single page.
        If intPrintWhat = 1 Then
            REM Print mini-budget

            Dim sinTotHeight As Single = 0
            Dim intCount As Integer

            ' Draws three stacked copies of the quick card. sinTotHeight carries each copy's top
            ' edge down the page.
            For intCount = 0 To 2

                REM Draw underlined heading 
                e.Graphics.DrawString("Budget Quick Card - " & Today, FontExample1, Brushes.Black, 10, sinTotHeight + 10, New StringFormat())

                e.Graphics.DrawString("Category", FontExample2, Brushes.Black, 15, sinTotHeight + 40, New StringFormat())

                e.Graphics.DrawString("$ Left", FontExample2, Brushes.Black, 200, sinTotHeight + 40, New StringFormat())

                REM Draw list of categories and $ left
                Dim sinWidth As Single
                ' intSavs counts every row visited, including the SAVINGS row that ends the loop.
                ' Example: if SAVINGS is row 5, intSavs is 5 and the next copy starts 5*20+80 =
                ' 180 units lower. With no SAVINGS row it ends at RowCount-1.
                Dim intSavs As Integer = 0
                REM fxgCatTotals Cols - 0=Categories 1=Budgetted amount 2=Amount spent 4=Income or expense

                With frmTransactions
                    ' Row 0 is skipped. Row n is drawn at top+20n+50, so row 1 sits at top+70,
                    ' below the headings at top+40.
                    For counter = 1 To (.fxgCatTotals.RowCount - 1)
                        intSavs = intSavs + 1
                        ' Rows from the first SAVINGS row on are never printed.
                        If .fxgCatTotals.Item(0, counter).Value = "SAVINGS" Then Exit For
                        e.Graphics.DrawString(.fxgCatTotals.Item(0, counter).Value, FontExample3, Brushes.Black, 20, sinTotHeight + (counter * 20) + 50, New StringFormat())
                        ' Amount left is column 1 minus column 2, read with Val, so text that is
                        ' not a number counts as 0. Measuring the width right-aligns the figure to
                        ' x=250. Example: 100 minus 37.5 prints "62.50", ending at 250.
                        sinWidth = e.Graphics.MeasureString(Format(Val(.fxgCatTotals.Item(1, counter).Value) - Val(.fxgCatTotals.Item(2, counter).Value), "0.00"), FontExample3).Width
                        e.Graphics.DrawString(Format(Val(.fxgCatTotals.Item(1, counter).Value) - Val(.fxgCatTotals.Item(2, counter).Value), "0.00"), FontExample3, Brushes.Black, 250 - sinWidth, sinTotHeight + (counter * 20) + 50, New StringFormat())
                    Next
                End With
                REM Make space for next budget
                sinTotHeight = sinTotHeight + (intSavs * 20) + 80
            Next



        ElseIf intPrintWhat = 2 Then
            REM Print budget pie chart display
            My.Forms.frmBudget.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            ' The border is removed so the snapshot holds only the client area. Afterwards it is
            ' always set back to Sizable.
            With My.Forms.frmBudget
                Dim bitmap1 As New Bitmap(.ClientRectangle.Width, .ClientRectangle.Height)
                ' The window's client area is rendered into a bitmap and drawn at (30,30) at its
                ' own pixel size. The bitmap is then disposed.
                .DrawToBitmap(bitmap1, My.Forms.frmBudget.ClientRectangle)
                Dim ImageSize As New Drawing.SizeF(100 * bitmap1.Width / bitmap1.HorizontalResolution, 100 * bitmap1.Height / bitmap1.VerticalResolution)
                Dim p As New Drawing.PointF((e.PageBounds.Width - ImageSize.Width) / 2, (e.PageBounds.Height - ImageSize.Height) / 2)
                e.Graphics.DrawImage(bitmap1, 30, 30)
                bitmap1.Dispose()
            End With
            My.Forms.frmBudget.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable

        ElseIf intPrintWhat = 3 Then
            REM Print month end report
            e.Graphics.FillRectangle(Brushes.Green, 50, 50, 750, 30)
            ' Each fill comes before its outline so the border stays visible. A green title band
            ' spans x 50–800. Under it sit a lime income box at x 50–330 and a red expense box at
            ' x 380–800.
            e.Graphics.DrawRectangle(Pens.Black, 50, 50, 750, 30)

            e.Graphics.FillRectangle(Brushes.Lime, 50, 90, 280, 30)
            e.Graphics.DrawRectangle(Pens.Black, 50, 90, 280, 30)

            e.Graphics.FillRectangle(Brushes.Red, 380, 90, 420, 30)
            e.Graphics.DrawRectangle(Pens.Black, 380, 90, 420, 30)

            e.Graphics.DrawString("Budget - " & My.Settings.BudgetInUse, FontExample1, Brushes.Black, 55, 55)
            e.Graphics.DrawString("Monthly Income   " & My.Forms.frmBudget.lblIncome.Text, FontExample2, Brushes.Black, 55, 95)
            e.Graphics.DrawString("Monthly Expenses   " & My.Forms.frmBudget.lblTotExpense.Text, FontExample2, Brushes.Black, 385, 95)

            Dim sngIncWidth As Single
            ' intHeight is the running y of the income column, starting just below the bands at
            ' 130. Each line adds intCatHeight, which is 20.
            Dim intHeight As Integer = 130
            Dim intCatHeight As Integer = 20
            Dim loopcount As Integer

            REM Print incomes
            If File.Exists(CommonDirectory & "\" & strRealBudgetInUse & "_Inc.txt") = True Then


                ' File number 1 is closed first, because FileOpen fails on a number that is still
                ' open.
                FileClose(1) 'closes the file
                FileOpen(1, CommonDirectory & "\" & strRealBudgetInUse & "_Inc.txt", OpenMode.Input, , OpenShare.Default)

                ' _Inc.txt is read as category and amount pairs. Amounts are right-aligned to
                ' 280+50-5 = 325, which is 5 units inside the lime box's right edge.
                Do Until EOF(1)
                    Input(1, strCategory)
                    Input(1, sinAmount)

                    e.Graphics.DrawString(strCategory, FontExample3, Brushes.Black, 55, intHeight)
                    sngIncWidth = e.Graphics.MeasureString(Format(sinAmount, "$ ###,##0.00"), FontExample3).Width
                    e.Graphics.DrawString(Format(sinAmount, "$ ###,##0.00"), FontExample3, Brushes.Black, 280 - sngIncWidth + 50 - 5, intHeight)

                    intHeight = intHeight + intCatHeight
                Loop

                FileClose(1) 'closes the file

            End If


            REM Draw pie chart showing expenses
            Dim sinChartWidth As Single = My.Forms.frmBudget.chtPie.Width

            ' The chart's width is saved above. Here it is narrowed to the 280-wide income column
            ' and made 1.5 times taller, with the legend at the bottom and pie labels turned off.
            ' The block below undoes each of these changes.
            With My.Forms.frmBudget
                .chtPie.Width = 280
                .chtPie.Height = My.Forms.frmBudget.chtPie.Height * 1.5
                .chtPie.BorderSkin.PageColor = Color.White
                .chtPie.Legends(0).Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
                .chtPie.Legends(0).Font = New System.Drawing.Font("Microsoft Sans Serif", 9)
                .chtPie.Series(0).CustomProperties = "PieLabelStyle=Disabled"
                .chtPie.BorderSkin.SkinStyle = DataVisualization.Charting.BorderSkinStyle.None
            End With

            ' The bitmap is captured after the restyle and placed 30 units below the income list.
            ' It stays alive until the end of the branch because its height sets the next y.
            Dim bitmap1 As New Bitmap(My.Forms.frmBudget.chtPie.Width, My.Forms.frmBudget.chtPie.Height)
            My.Forms.frmBudget.chtPie.DrawToBitmap(bitmap1, New Rectangle(0, 0, My.Forms.frmBudget.chtPie.Width, My.Forms.frmBudget.chtPie.Height))
            e.Graphics.DrawImage(bitmap1, 50, intHeight + 30)

            REM Reset chart to former state
            My.Forms.frmBudget.chtPie.Width = sinChartWidth

            With My.Forms.frmBudget
                ' Height is restored by dividing by 1.5, for example 200 to 300 and back to 200.
                ' Width comes back from the saved value.
                .chtPie.BorderSkin.PageColor = Color.FromArgb(255, 255, 225)
                .chtPie.Legends(0).Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Right
                .chtPie.Height = My.Forms.frmBudget.chtPie.Height / 1.5
                .chtPie.Legends(0).Font = New System.Drawing.Font("Microsoft Sans Serif", 7)
                .chtPie.Series(0).CustomProperties = ""
                .chtPie.BorderSkin.SkinStyle = DataVisualization.Charting.BorderSkinStyle.Emboss
            End With

            intHeight = intHeight + (bitmap1.Height) + 30


            Dim sinDifference As Single
            ' The text of lblDifference is reduced with RemNonNums and parsed with Val. The sign
            ' of the result chooses a black surplus line or a red deficit line showing the
            ' absolute amount.
            sinDifference = Val(RemNonNums(My.Forms.frmBudget.lblDifference.Text))
            If sinDifference >= 0 Then
                e.Graphics.DrawString("Month End Surplus   " & Format(sinDifference, "$ ###,##0.00"), FontExample2, Brushes.Black, 50, intHeight)
            Else
                e.Graphics.DrawString("Month End Deficit   " & Format(Math.Abs(sinDifference), "$ ###,##0.00"), FontExample2, Brushes.Red, 50, intHeight)
            End If


            REM Load array list
            Dim strCats(0) As String

            REM Load category names
            If File.Exists(CommonDirectory & "\" & strRealBudgetInUse & "_Cat.txt") = True Then
                ' _Cat.txt supplies group names, one per entry. strCats grows one slot per entry
                ' through ReDim Preserve.
                FileClose(1) 'closes the file
                FileOpen(1, CommonDirectory & "\" & strRealBudgetInUse & "_Cat.txt", OpenMode.Input, , OpenShare.Default)

                Dim count As Integer = 0
                Do Until EOF(1)
                    Input(1, strCategory)
                    ReDim Preserve strCats(count)
                    strCats(count) = strCategory
                    count = count + 1
                Loop

                FileClose(1) 'closes the file

                REM Loop for each group
                intHeight = 140

                ' The right column restarts at y 140, beside the income list. _Bud.txt is reread
                ' once per group. Each record has five fields: category, amount, fixed flag,
                ' percent and group. Only records whose group matches the current group are
                ' printed.
                For loopcount = 0 To strCats.Count - 1

                    Dim sinGroupAmount As Single = 0
                    ' The heading row is remembered so the group total can be written on that row
                    ' at x 580 once the sum is known.
                    Dim sinGroupY As Single = intHeight

                    REM Print each group eg fun
                    e.Graphics.DrawString(strCats(loopcount), FontExample2, Brushes.Black, 385, intHeight)
                    intHeight = intHeight + intCatHeight

                    REM Load Expense values
                    If File.Exists(CommonDirectory & "\" & strRealBudgetInUse & "_Bud.txt") = True Then
                        FileClose(1) 'closes the file
                        FileOpen(1, CommonDirectory & "\" & strRealBudgetInUse & "_Bud.txt", OpenMode.Input, , OpenShare.Default)

                        Do Until EOF(1)
                            Input(1, strCategory)
                            Input(1, sinAmount)
                            Input(1, booExpTypeFixed)
                            Input(1, sinExpPercent)
                            Input(1, strGroup)

                            REM if category belongs to group
                            If strGroup = strCats(loopcount) Then
                                e.Graphics.DrawString(strCategory, FontExample3, Brushes.Black, 400, intHeight)
                                sngIncWidth = e.Graphics.MeasureString(Format(sinAmount, "$ ###,##0.00"), FontExample3).Width
                                e.Graphics.DrawString(Format(sinAmount, "$ ###,##0.00"), FontExample3, Brushes.Black, 680 - sngIncWidth, intHeight)
                                ' Percent is stored as a whole number and divided by 100 for the %
                                ' format. Example: 12.5 becomes 0.125, which prints as "12.5 %".
                                ' Amounts end at x 680 and percents start at 750.
                                e.Graphics.DrawString(Format(sinExpPercent / 100, "#0.0 %"), FontExample3, Brushes.Black, 750, intHeight)
                                intHeight = intHeight + intCatHeight
                                sinGroupAmount = sinGroupAmount + sinAmount
                            End If
                        Loop

                        REM Print total for group
                        e.Graphics.DrawString(Format(sinGroupAmount, "$ ###,##0.00"), FontExample2, Brushes.Black, 580, sinGroupY)



                        FileClose(1) 'closes the file
                    End If
                Next
            End If

            REM Print saving group
            intHeight = intHeight + intCatHeight
            ' The savings block continues below whatever y the group listing reached. If _Cat.txt
            ' is missing, it continues from the left column's y instead.
            Dim boolSavingsStarted As Boolean = False

            If File.Exists(CommonDirectory & "\" & strRealBudgetInUse & "_Bud.txt") = True Then
                Dim sngSaving As Single = 0
                Dim sinSavingY As Single = intHeight
                FileClose(1) 'closes the file

                FileOpen(1, CommonDirectory & "\" & strRealBudgetInUse & "_Bud.txt", OpenMode.Input, , OpenShare.Default)

                Do Until EOF(1)
                    Input(1, strCategory)
                    Input(1, sinAmount)
                    Input(1, booExpTypeFixed)
                    Input(1, sinExpPercent)
                    Input(1, strGroup)
                    If strGroup = "SAVINGS" Then


                        ' The "Savings" heading is drawn once, at the first SAVINGS record, on the
                        ' saved row. If no record matches, only a 0.00 total is drawn there.
                        If boolSavingsStarted = False Then
                            e.Graphics.DrawString("Savings", FontExample2, Brushes.Black, 385, sinSavingY)
                            boolSavingsStarted = True
                            intHeight = intHeight + intCatHeight
                        End If
                        e.Graphics.DrawString(strCategory, FontExample3, Brushes.Black, 400, intHeight)
                        Dim sinAmountItem As SizeF = e.Graphics.MeasureString(Format(sinAmount, "$ ###,##0.00"), FontExample3)
                        e.Graphics.DrawString(Format(sinAmount, "$ ###,##0.00"), FontExample3, Brushes.Black, 680 - sinAmountItem.Width, intHeight)
                        e.Graphics.DrawString(Format(sinExpPercent / 100, "#0.0 %"), FontExample3, Brushes.Black, 750, intHeight)
                        intHeight = intHeight + intCatHeight
                        sngSaving = sngSaving + sinAmount
                    End If
                Loop
                e.Graphics.DrawString(Format(sngSaving, "$ ###,##0.00"), FontExample2, Brushes.Black, 580, sinSavingY)
                FileClose(1) 'closes the file
            End If


            REM Dispose of resources
            bitmap1.Dispose()


        End If
        ' Disposing here covers every branch, since the fonts are recreated each time a page is
        ' printed.
        FontExample1.Dispose()
        FontExample2.Dispose()
        FontExample3.Dispose()

    End Sub

End Class
