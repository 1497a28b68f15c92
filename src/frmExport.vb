Public Class frmExport

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        ' The dialog result is not checked, so Cancel keeps whatever SelectedPath already held.
        FolderBrowserDialog1.ShowDialog()
        txtLocation.Text = FolderBrowserDialog1.SelectedPath
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExport.Click

        'Make sure location and filename were set
        Dim intMessage As Integer
        If txtFileName.Text <> "" And txtLocation.Text <> "" Then 'make sure filename and location were set

            ' If Transactions.txt is missing, nothing is written, no message is shown and the form
            ' stays open.
            If IO.File.Exists(CommonDirectory & "\Transactions.txt") = True Then 'make sure transaction file exists

                'move dates of transactions within range from Transactions to csv file
                FileClose(1, 2)

                ' File numbers 1 and 2 are shared across forms. They are closed first because
                ' FileOpen fails on a number already in use.
                FileOpen(1, CommonDirectory & "\Transactions.txt", OpenMode.Input)

                'If export file already exists, delete
                If IO.File.Exists(txtLocation.Text & "\" & txtFileName.Text & ".csv") = True Then
                    ' The old file is deleted first because Append would otherwise add rows after
                    ' its existing contents.
                    Kill(txtLocation.Text & "\" & txtFileName.Text & ".csv")
                End If

                FileOpen(2, txtLocation.Text & "\" & txtFileName.Text & ".csv", OpenMode.Append)

                WriteLine(2, "Date", "Budget Category", "Description", "Amount", "Asset #", "Transaction #")

                Try
                    'read Transactions file until end
                    While Not EOF(1)

                        'Input all lines from Transactions.txt and set to variables
                        Input(1, strDate)
                        Input(1, strCategory)
                        Input(1, strDescript)
                        ' Each record is six fields in this fixed order. The reads must match the
                        ' Transactions.txt layout, or every later field shifts.
                        Input(1, sinAmount)
                        Input(1, intAssetNum)
                        Input(1, intTransNum)

                        'Convert date to date-type for month comparison
                        datConvertDate = CDate(strDate)

                        'Make money outflows negative (-) if setting checked.
                        If datConvertDate.Date >= datFrom.Value.Date And datConvertDate.Date <= datTo.Value Then
                            ' The sign is flipped for every category except "Income", savings accounts
                            ' included. This happens before the category filter.
                            If strCategory <> "Income" And chkOutflowNegative.Checked Then
                                sinAmount = -sinAmount
                            End If

                            'write all transactions in user-defined date range to the csv file.
                            If strCategory = cmbCategory.Text Or cmbCategory.Text = "All Transactions" Then
                                WriteLine(2, strDate, strCategory, strDescript, sinAmount, intAssetNum, intTransNum)
                            End If

                        End If

                    End While

                Finally
                    FileClose(1, 2)       'Also when a record can't be read, so neither file stays open
                End Try

                intMessage = MsgBox("Export complete.", MsgBoxStyle.Information, "Export Complete")
                Me.Close()

            End If

        Else intMessage = MsgBox("Filename and location have not been defined.", MsgBoxStyle.Critical, "Missing Fields")

        End If

    End Sub

    Private Sub frmExport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        'Add combo box items to allow transaction selection by category
        cmbCategory.Items.Add("All Transactions")
        ' "All Transactions" must stay at index 0. Load selects index 0 by default, and export
        ' matches this exact text.
        cmbCategory.Items.Add("Income")

        'Read categories
        If IO.File.Exists(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Cat.txt") = True Then

            FileClose(1)
            FileOpen(1, CommonDirectory & "\" & My.Settings.BudgetInUse & "_Cat.txt", OpenMode.Input)

            While Not EOF(1)
                Input(1, strCategory)

                'Add categories to combo box to show transactions by category only
                cmbCategory.Items.Add(strCategory)

            End While

            'Close categories file
            FileClose(1)

        End If

        'Read saving accounts
        Dim strSavName As String = ""
        Dim strStartDate As String = ""
        Dim strDateLastDeposit As String = ""
        Dim sinDepAmt As Single
        Dim sinSavBalance As Single

        If IO.File.Exists(CommonDirectory & "\SavingsAccounts.txt") = True Then
            FileClose(1)
            FileOpen(1, CommonDirectory & "\SavingsAccounts.txt", OpenMode.Input)

            While Not EOF(1)
                Input(1, strSavName)
                ' Only the first field is listed. The other four are read just to move to the next
                ' record.
                Input(1, strStartDate)
                Input(1, sinDepAmt)
                Input(1, sinSavBalance)
                Input(1, strDateLastDeposit)

                'Add savings accounts to combo box
                cmbCategory.Items.Add(strSavName)

            End While

            'Close file
            FileClose(1)

        End If

        cmbCategory.SelectedIndex = 0

        Me.Owner = frmMain

    End Sub

End Class
