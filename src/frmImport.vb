Public Class frmImport

    Private Sub frmImport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Owner = frmMain
    End Sub

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            txtFile.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImport.Click
        If txtFile.Text <> "" Then
            ImportTransactions(txtFile.Text)
        Else
            MsgBox("No file has been chosen.", MsgBoxStyle.Critical, "Missing Fields")
        End If
    End Sub

    ''' <summary>
    ''' Appends the rows of a .csv written by frmExport (a header row, then date, category,
    ''' description, amount, asset number, transaction number) to Transactions.txt with new
    ''' transaction numbers. The whole file is read first, so a file in another layout writes nothing.
    ''' </summary>
    Public Sub ImportTransactions(ByVal strFile As String)
        Dim lstRows As New List(Of String())
        Dim strField(5) As String
        Dim I As Integer
        Dim intImported As Integer = 0

        Try
            FileClose(2)
            FileOpen(2, strFile, OpenMode.Input)
            For I = 0 To 5
                Input(2, strField(I))
            Next
            If Join(strField, ",") <> "Date,Budget Category,Description,Amount,Asset #,Transaction #" Then
                Throw New FormatException()
            End If
            Do While EOF(2) = False
                strField = New String(5) {}
                For I = 0 To 5
                    Input(2, strField(I))
                Next
                If Not IsDate(strField(0)) Or Not IsNumeric(strField(3)) Or Not IsNumeric(strField(4)) Or Not IsNumeric(strField(5)) Then
                    Throw New FormatException()
                End If
                lstRows.Add(strField)
            Loop
            FileClose(2)
        Catch
            FileClose(2)
            MsgBox("This file is not a transactions .csv made by Export Transactions to .csv.  Nothing was imported.", MsgBoxStyle.Critical, "Import Failed")
            Exit Sub
        End Try

        For Each strField In lstRows
            ' The next number is the last record's number plus 1, as in frmAddTransaction. The
            ' records are counted on the way for the trial limit.
            I = 0
            If System.IO.File.Exists(CommonDirectory & "\" & "Transactions.txt") = True Then
                FileClose(1)
                FileOpen(1, CommonDirectory & "\" & "Transactions.txt", OpenMode.Input)
                Do While EOF(1) = False
                    I = I + 1
                    Input(1, strDate)
                    Input(1, strCategory)
                    Input(1, strDescript)
                    Input(1, sinAmount)
                    Input(1, intAssetNum)
                    Input(1, intTransNum)
                Loop
                FileClose(1)
                intTransNum = intTransNum + 1
            Else
                intTransNum = 1
            End If
            ' The trial limit of frmAddTransaction holds for each row: past it the rest is refused.
            If My.Settings.booFullVersActivated = False And (My.Settings.intTrialTransCnt > 100 Or I > 100) Then
                MsgBox("You have exceeded the allowed number of Transactions in the trial version.  Go to www.software-shop.example and purchase a full version key to unlock the trial version!", MsgBoxStyle.Information, "Trial Period Exceeded")
                Exit For
            End If
            strDate = strField(0)
            strCategory = strField(1)
            strDescript = strField(2)
            ' Outflows may have been exported as negative; the log keeps them positive.
            sinAmount = Val(strField(3))
            If strCategory <> "Income" Then sinAmount = Math.Abs(sinAmount)
            intAssetNum = Val(strField(4))
            FileOpen(1, CommonDirectory & "\" & "Transactions.txt", OpenMode.Append)
            WriteLine(1, strDate, strCategory, strDescript, sinAmount, intAssetNum, intTransNum)
            FileClose(1)
            intImported = intImported + 1
            If My.Settings.booFullVersActivated = False Then
                My.Settings.intTrialTransCnt = My.Settings.intTrialTransCnt + 1
                frmMain.Text = "MoneyPlan - Trial Version.  " & 100 - My.Settings.intTrialTransCnt & " transactions remaining"
            End If
        Next

        frmTransactions.Show()
        UpdateTransactions()
        MsgBox(intImported & " transactions imported.", MsgBoxStyle.Information, "Import Complete")
        Me.Close()
    End Sub
End Class
