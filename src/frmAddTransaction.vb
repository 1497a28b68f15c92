''' <summary>
''' A dialog that adds a new transaction record or edits an existing one, stored as six
''' comma-separated fields per line (date, category, description, amount, asset number, transaction
''' number) in Transactions.txt under CommonDirectory. Load fills the category and asset lists from
''' the budget, savings and asset files, and in edit mode fills the fields from the record whose
''' number equals intTransNumEdit. Post appends a record, or rewrites the whole file through a
''' buffer file when editing. In advanced mode, Post also writes one extra record per filled
''' deduction box through PostDeductionTransaction. Leaving the description box guesses a category
''' from past records, and the title label or the frame shape can be dragged to move the borderless
''' window.
''' </summary>
Public Class frmAddTransaction
#Region "FormFrame"
    ''' <summary>
    ''' True only between a MouseDown and a MouseUp on the frame shape or the title label, so
    ''' MouseMove moves the window only while a button is held.
    ''' </summary>
    Dim booFormFrame As Boolean = False
    ''' <summary>
    ''' Cursor offset within the control that was clicked, taken at MouseDown; intY holds the
    ''' vertical offset. Both keep the window from jumping to put its corner under the cursor.
    ''' </summary>
    Dim intX As Integer
    Dim intY As Integer
    Dim DeductLabel As Label

    Private Sub frmAddTransaction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sinSavAmount As Single
        Dim sinSavBalance As Single
        Dim strSavDate As String
        Dim strSavName As String
        Dim strStartDate As String
        Dim I As Integer

        ' Opens offset from the main window, 140 to the right and 50 down, so a main window at
        ' (200, 100) places this dialog at (340, 150).
        Owner = frmMain
        Me.Left = frmMain.Left + 140
        Me.Top = frmMain.Top + 50

        If My.Settings.booFullVersActivated = False Then
            ' In the trial, the stored post counter is checked first and the dialog closes before
            ' anything loads once it passes 100.
            If My.Settings.intTrialTransCnt > 100 Then
                MsgBox("You have exceeded the allowed number of Transactions in the trial version.  Go to www.software-shop.example and purchase a full version key to unlock the trial version!", MsgBoxStyle.Information, "Trial Period Exceeded")
                frmMain.Enabled = True
                Me.Close()
                Exit Sub
            End If
            I = 0
            If System.IO.File.Exists(CommonDirectory & "\" & "Transactions.txt") = True Then
                ' File number 1 is shared by every read and write in this form, so it is closed
                ' first in case an earlier routine left it open.
                FileClose(1)
                FileOpen(1, CommonDirectory & "\" & "Transactions.txt", OpenMode.Input)
                ' Each pass reads one six-field record only to count it. A file with 101 records
                ' gives I = 101, which blocks posting even if the stored counter is lower.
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
                If I > 100 Then
                    MsgBox("You have exceeded the allowed number of Transactions in the trial version.  Go to www.software-store.example and purchase a full version key to unlock the trial version!", MsgBoxStyle.Information, "Trial Period Exceeded")
                    frmMain.Enabled = True
                    Me.Close()
                    Exit Sub
                End If
            End If
        End If
        If My.Settings.booAdvancedTrans = True Then
            chkUseAdvancedTran.Checked = True
        Else
            chkUseAdvancedTran.Checked = False
        End If
        ' "Income" must stay at index 0. The category handler, the post check and the advanced
        ' panel all test for SelectedIndex = 0 to mean income.
        cmbCategory.Items.Add("Income")
        If System.IO.File.Exists(CommonDirectory & "\" & My.Settings.BudgetInUse & "_Cat.txt") = True Then
            FileClose(1)
            ' Budget categories feed both lists, and savings account names are appended after them
            ' only in the main category list.
            FileOpen(1, CommonDirectory & "\" & My.Settings.BudgetInUse & "_Cat.txt", OpenMode.Input)
            Do While EOF(1) = False
                Input(1, strCategory)
                cmbDeductionsCategory.Items.Add(strCategory)
                cmbCategory.Items.Add(strCategory)
            Loop
            FileClose(1)
        End If
        strSavName = ""
        strStartDate = ""
        strSavDate = ""
        If System.IO.File.Exists(CommonDirectory & "\" & "SavingsAccounts.txt") = True Then
            FileClose(1)
            FileOpen(1, CommonDirectory & "\" & "SavingsAccounts.txt", OpenMode.Input)
            Do While EOF(1) = False
                Input(1, strSavName)
                Input(1, strStartDate)
                Input(1, sinSavAmount)
                Input(1, sinSavBalance)
                Input(1, strSavDate)
                cmbCategory.Items.Add(strSavName)
            Loop
            FileClose(1)
        End If

        cmbAsset.Items.Add("Do not associate")
        If System.IO.File.Exists(CommonDirectory & "\" & "Assets.txt") = True Then
            FileClose(1)
            FileOpen(1, CommonDirectory & "\" & "Assets.txt", OpenMode.Input)
            Do While EOF(1) = False
                Input(1, intIDNum)
                Input(1, strAssetName)
                Input(1, sinEstVal)
                Input(1, sinDebt)
                Input(1, strDate)
                Input(1, strNote)
                ' Each item starts with the asset ID, so "12A - Car" is later read back with Val
                ' on its first three characters as 12. "Do not associate" reads as 0.
                cmbAsset.Items.Add(intIDNum & "A" & " - " & strAssetName)
            Loop
            FileClose(1)
        End If

        If cmbAsset.Items.Count > 0 Then
            cmbAsset.SelectedIndex = 0
        End If

        ' In edit mode the whole file is scanned, and the record whose number equals
        ' intTransNumEdit fills the date, description, amount, category and asset fields.
        If booTransEdit = True Then
            lblTitle.Text = "Edit Transaction #" & intTransNumEdit
            If System.IO.File.Exists(CommonDirectory & "\" & "Transactions.txt") = True Then
                FileClose(1)
                FileOpen(1, CommonDirectory & "\" & "Transactions.txt", OpenMode.Input)
                Do While EOF(1) = False
                    Input(1, strDate)
                    Input(1, strCategory)
                    Input(1, strDescript)
                    Input(1, sinAmount)
                    Input(1, intAssetNum)
                    Input(1, intTransNum)
                    ' Dates were written as "dd-MMM-yy" by Post, and CDate turns them back into a
                    ' date for the picker.
                    datConvertDate = CDate(strDate)
                    If intTransNumEdit = intTransNum Then
                        datDate.Value = datConvertDate
                        txtDescription.Text = strDescript
                        ' Shown with thousands separators and two decimals, so 1234.5 appears as
                        ' "1,234.50".
                        txtAmount.Text = Format(sinAmount, "###,###.00")
                        Dim booMatchCat As Boolean = False
                        ' Stepping SelectedIndex through each item fires
                        ' cmbCategory_SelectedIndexChanged every time, so the layout ends up
                        ' matching whichever item is finally chosen.
                        For I = 0 To cmbCategory.Items.Count - 1
                            cmbCategory.SelectedIndex = I
                            If cmbCategory.Text = strCategory Then
                                booMatchCat = True
                                Exit For
                            End If
                        Next I
                        ' A category that no longer exists in the lists, such as one removed from
                        ' the budget, is added back so the record keeps its original category.
                        If booMatchCat = False Then
                            cmbCategory.Items.Add(strCategory)
                            cmbCategory.Text = strCategory
                        End If
                        ' If no asset id matches, "Do not associate" is selected again.
                        For I = 0 To cmbAsset.Items.Count - 1
                            cmbAsset.SelectedIndex = I
                            If Val(Mid(cmbAsset.Text, 1, 3)) = intAssetNum Then
                                Exit For
                            End If
                        Next
                        If I = cmbAsset.Items.Count Then cmbAsset.SelectedIndex = 0
                    End If
                Loop
                FileClose(1)
            End If
        End If

        txtDedName1.Text = My.Settings.strDedName1
        txtDedName2.Text = My.Settings.strDedName2
        txtDedName3.Text = My.Settings.strDedName3
        txtDedName4.Text = My.Settings.strDedName4
        ' A saved deduction category index is restored only when it is still in range. A saved -1
        ' leaves the list with no selection.
        If cmbDeductionsCategory.Items.Count > My.Settings.intDedCat Then
            cmbDeductionsCategory.SelectedIndex = My.Settings.intDedCat
        End If
        txtDescription.Focus()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Clears the shared edit flag so the next opening of this form starts in add mode.
        booTransEdit = False
        Me.Close()
    End Sub

    Private Sub cmdPost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPost.Click
        Dim I As Integer
        ' The amount must read as nonzero through Val, and both the description and the category
        ' must be non-empty.
        If Val(txtAmount.Text) <> 0 And txtDescription.Text <> "" And cmbCategory.Text <> "" Then
            ' An income post in advanced mode with any deduction amount typed needs a deductions
            ' category, because the deduction records take their category from that list.
            If cmbCategory.SelectedIndex = 0 And cmbDeductionsCategory.Text = "" And My.Settings.booAdvancedTrans = True And (txtDed1.Text <> "" Or txtDed2.Text <> "" Or txtDed3.Text <> "" Or txtDed4.Text <> "") Then
                GoTo NotEnoughInfo
            End If

            frmTransactions.lblNextMonthButton.Enabled = True
            frmTransactions.lblPrevMonthButton.Enabled = True
            If booTransEdit = False Then
                If System.IO.File.Exists(CommonDirectory & "\" & "Transactions.txt") = True Then
                    FileClose(1)
                    FileOpen(1, CommonDirectory & "\" & "Transactions.txt", OpenMode.Input)
                    ' The new number is the last record's number plus one, so a file ending with
                    ' transaction 57 gives 58. A missing file starts at 1.
                    Do While EOF(1) = False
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
                ' This is the same date format that Load and the edit path read back with CDate.
                strDate = Format(datDate.Value, "dd-MMM-yy")
                strCategory = cmbCategory.Text
                strDescript = txtDescription.Text.Replace(Chr(34), "''")     'A double quote would end the field early when the file is read back
                ' The asset number comes from the leading digits of the selected asset text and is
                ' 0 for "Do not associate".
                intAssetNum = Val(Mid(cmbAsset.Text, 1, 3))
                sinAmount = Val(RemNonNums(txtAmount.Text))
                FileClose(1)
                ' A new record is appended at the end, which keeps the last-record-plus-one
                ' numbering working for the next post.
                FileOpen(1, CommonDirectory & "\" & "Transactions.txt", OpenMode.Append)
                WriteLine(1, strDate, strCategory, strDescript, sinAmount, intAssetNum, intTransNum)
                FileClose(1)
                My.Settings.strDedName1 = txtDedName1.Text
                My.Settings.strDedName2 = txtDedName2.Text
                My.Settings.strDedName3 = txtDedName3.Text
                My.Settings.strDedName4 = txtDedName4.Text
                My.Settings.intDedCat = cmbDeductionsCategory.SelectedIndex
                If My.Settings.booFullVersActivated = False Then
                    ' Each trial post adds one to the counter that Load checks, and the main title
                    ' shows 100 minus that count, so a count of 40 shows 60 remaining.
                    My.Settings.intTrialTransCnt = My.Settings.intTrialTransCnt + 1
                    frmMain.Text = "MoneyPlan - Trial Version.  " & 100 - My.Settings.intTrialTransCnt & " transactions remaining"
                End If
                If My.Settings.booAdvancedTrans = True Then
                    PostDeductionTransaction()
                End If
            Else
                If System.IO.File.Exists(CommonDirectory & "\" & "Transactions.txt") = True Then
                    ' Editing copies every record to a buffer file and substitutes the form values
                    ' only into the record whose number matches, so the order and the numbers are
                    ' kept. The buffer then replaces the original file.
                    FileClose(1, 2)
                    FileOpen(1, CommonDirectory & "\" & "Transactions.txt", OpenMode.Input)
                    FileOpen(2, CommonDirectory & "\" & "Transactions - Buf.txt", OpenMode.Append)
                    Do While EOF(1) = False
                        Input(1, strDate)
                        Input(1, strCategory)
                        Input(1, strDescript)
                        Input(1, sinAmount)
                        Input(1, intAssetNum)
                        Input(1, intTransNum)
                        datConvertDate = CDate(strDate)
                        If intTransNum = intTransNumEdit Then
                            strDate = Format(datDate.Value, "dd-MMM-yy")
                            strCategory = cmbCategory.Text
                            ' The same double-quote substitution as a new post, so an edited
                            ' description reads back as one field.
                            strDescript = txtDescription.Text.Replace(Chr(34), "''")
                            intAssetNum = Val(Mid(cmbAsset.Text, 1, 3))
                            sinAmount = Val(RemNonNums(txtAmount.Text))
                        End If
                        WriteLine(2, strDate, strCategory, strDescript, sinAmount, intAssetNum, intTransNum)
                    Loop
                    FileClose(1, 2)
                    Kill(CommonDirectory & "\" & "Transactions.txt")
                    FileCopy(CommonDirectory & "\" & "Transactions - Buf.txt", CommonDirectory & "\" & "Transactions.txt")
                    Kill(CommonDirectory & "\" & "Transactions - Buf.txt")
                    If My.Settings.booAdvancedTrans = True Then
                        ' When editing, deductions are still appended as new records. They are not
                        ' matched against deductions posted earlier for this transaction.
                        PostDeductionTransaction()
                    End If
                End If
            End If
            My.Settings.strDedName1 = txtDedName1.Text
            My.Settings.strDedName2 = txtDedName2.Text
            My.Settings.strDedName3 = txtDedName3.Text
            My.Settings.strDedName4 = txtDedName4.Text
            My.Settings.intDedCat = cmbDeductionsCategory.SelectedIndex
            ' The transactions window is shown and then UpdateTransactions is called, so it
            ' reflects the record just written.
            frmTransactions.Show()
            UpdateTransactions()
            If My.Settings.booCloseTransWindow = True Then
                Me.Close()
            End If
            txtDescription.Text = ""
            txtAmount.Text = ""
            txtDed1.Text = ""
            txtDed2.Text = ""
            txtDed3.Text = ""
            txtDed4.Text = ""
            ' When the window stays open, the fields are cleared and edit mode ends, so the next
            ' Post appends instead of rewriting the same record.
            cmbAsset.SelectedIndex = 0
            booTransEdit = False
        Else
' The deduction check above jumps here, so both failures show the same message.
NotEnoughInfo:
            I = MsgBox("There are required fields not properly filled in.", MsgBoxStyle.Critical, "Missing Fields")
        End If
    End Sub

    Private Sub shpForm_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpForm.MouseDown
        booFormFrame = True
        intX = e.X
        intY = e.Y
    End Sub

    Private Sub shpForm_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpForm.MouseMove
        If booFormFrame = True Then
            ' The window's screen position is the cursor minus the offset taken at MouseDown. A
            ' grab at (20, 8) with the cursor at (500, 300) puts the window at (480, 292).
            Me.Left = Control.MousePosition.X - intX
            Me.Top = Control.MousePosition.Y - intY
        End If
    End Sub

    Private Sub shpForm_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpForm.MouseUp
        booFormFrame = False
    End Sub

    Private Sub cmbCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCategory.SelectedIndexChanged
        ' Income disables the asset list, forcing "Do not associate", and shows the deduction
        ' panel only in advanced mode. That case uses the taller layout of 354 for the form and
        ' 341 for the frame, with the buttons at 316.
        If cmbCategory.SelectedIndex = 0 Then
            cmbAsset.SelectedIndex = 0
            cmbAsset.Enabled = False
            If My.Settings.booAdvancedTrans = True Then
                panAdvancedTrans.Visible = True
                cmdCancel.Top = 316
                cmdPost.Top = 316
                Me.Height = 354
                shpForm.Height = 341
            Else
                cmdCancel.Top = 159
                cmdPost.Top = 159
                panAdvancedTrans.Visible = False
                shpForm.Height = 188
                Me.Height = 201
            End If
        Else
            cmbAsset.Enabled = True
            ' Every other category uses the short layout of 201 for the form and 188 for the
            ' frame, with the buttons at 159.
            cmdCancel.Top = 159
            cmdPost.Top = 159
            panAdvancedTrans.Visible = False
            shpForm.Height = 188
            Me.Height = 201
        End If
    End Sub

    Private Sub chkUseAdvancedTran_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUseAdvancedTran.Click
        If chkUseAdvancedTran.Checked = True Then
            ' The checkbox writes straight to the setting that Post and the category handler read,
            ' and it expands the panel only if "Income" is already selected.
            My.Settings.booAdvancedTrans = True
            If cmbCategory.SelectedIndex = 0 Then
                panAdvancedTrans.Visible = True
                cmdCancel.Top = 316
                cmdPost.Top = 316
                Me.Height = 354
                shpForm.Height = 341
            End If
        Else
            My.Settings.booAdvancedTrans = False
            cmdCancel.Top = 159
            cmdPost.Top = 159
            panAdvancedTrans.Visible = False
            shpForm.Height = 188
            Me.Height = 201
        End If
    End Sub

    ''' <summary>
    ''' Each deduction name box is paired with the amount box whose Tag equals its own. Every pair
    ''' with a positive amount is appended as its own record.
    ''' </summary>
    Public Sub PostDeductionTransaction()
        Dim ce As Collection
        Dim cv As Collection
        Dim tbx As TextBox
        Dim tbv As TextBox

        ce = New Collection

        ce.Add(txtDedName1)
        ce.Add(txtDedName2)
        ce.Add(txtDedName3)
        ce.Add(txtDedName4)

        cv = New Collection

        cv.Add(txtDed1)
        cv.Add(txtDed2)
        cv.Add(txtDed3)
        cv.Add(txtDed4)

        For Each tbx In ce

            For Each tbv In cv
                ' All 16 name and amount combinations are compared, so a pair is written once for
                ' each amount box whose Tag matches its name box.
                If tbx.Tag = tbv.Tag Then
                    If Val(tbv.Text) > 0 Then
                        If System.IO.File.Exists(CommonDirectory & "\" & "Transactions.txt") = True Then
                            FileClose(1)
                            FileOpen(1, CommonDirectory & "\" & "Transactions.txt", OpenMode.Input)
                            Do While EOF(1) = False
                                Input(1, strDate)
                                Input(1, strCategory)
                                Input(1, strDescript)
                                Input(1, sinAmount)
                                Input(1, intAssetNum)
                                Input(1, intTransNum)
                            Loop
                            FileClose(1)
                            ' The file is rescanned for each deduction, so successive deductions
                            ' get consecutive numbers after the main record.
                            intTransNum = intTransNum + 1
                        Else
                            intTransNum = 1
                        End If
                        strDate = Format(datDate.Value, "dd-MMM-yy")
                        strCategory = cmbDeductionsCategory.Text
                        ' The description combines the deduction name and the main description, so
                        ' "Tax" with "Paycheck" becomes "Tax - Paycheck", with double quotes
                        ' replaced as in Post.
                        strDescript = (tbx.Text & " - " & txtDescription.Text).Replace(Chr(34), "''")
                        ' Deduction records always use asset 0, the "Do not associate" value.
                        intAssetNum = 0
                        sinAmount = Val(RemNonNums(tbv.Text))
                        FileClose(1)
                        FileOpen(1, CommonDirectory & "\" & "Transactions.txt", OpenMode.Append)
                        WriteLine(1, strDate, strCategory, strDescript, sinAmount, intAssetNum, intTransNum)
                        FileClose(1)
                    End If
                End If
            Next
        Next
    End Sub

    Private Sub txtDescription_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.LostFocus
        ' Runs only while adding. When editing, the category loaded from the record is left alone.
        If txtDescription.Text <> "" And booTransEdit = False Then
            Dim I As Integer
            Dim J As Integer
            Dim K As Integer
            Dim maxI As Integer
            Dim booPerfectMatch As Boolean
            Dim strMatchCat As String
            Dim strSearchText() As String = New String(0) {}
            Dim intCatSearchCount() As Integer = New Integer(0) {}

            strMatchCat = ""

            ' Sizes the vote array to one counter per category item, index for index. With an
            ' empty list it keeps its single element.
            For I = 0 To cmbCategory.Items.Count - 1
                ReDim Preserve intCatSearchCount(I)
            Next I

            ' The description is split on spaces into lowercase words, so "Gas Station" gives
            ' "gas" and "station".
            strSearchText = txtDescription.Text.Split(" ".ToCharArray, StringSplitOptions.RemoveEmptyEntries)
            For I = 0 To strSearchText.Count - 1
                strSearchText(I) = LCase(strSearchText(I))
            Next I

            booPerfectMatch = False

            If System.IO.File.Exists(CommonDirectory & "\" & "Transactions.txt") = True Then
                FileClose(1)
                FileOpen(1, CommonDirectory & "\" & "Transactions.txt", OpenMode.Input)
                Do While EOF(1) = False
                    Input(1, strDate)
                    Input(1, strCategory)
                    Input(1, strDescript)
                    Input(1, sinAmount)
                    Input(1, intAssetNum)
                    Input(1, intTransNum)
                    ' A past description equal to this one, ignoring case, wins outright, and its
                    ' category is used without further counting.
                    If LCase(strDescript) = LCase(txtDescription.Text) Then
                        strMatchCat = strCategory
                        booPerfectMatch = True
                        Exit Do
                    Else
                        For I = 0 To strSearchText.Count - 1
                            strDescript = LCase(strDescript)
                            ' The match is by substring, so "gas" also counts inside "gasoline". A
                            ' past "shell gas station" filed under Auto adds 2 votes to Auto.
                            If strDescript.Contains(strSearchText(I)) Then
                                For J = 0 To cmbCategory.Items.Count - 1
                                    ' A vote counts only if the past record's category is still in
                                    ' the list. Votes go to the index of that item.
                                    If strCategory = cmbCategory.Items(J) Then
                                        intCatSearchCount(J) = intCatSearchCount(J) + 1
                                    End If
                                Next
                            End If
                        Next I
                    End If
                Loop
                FileClose(1)
            End If

            If booPerfectMatch = False Then
                maxI = 0
                For I = 0 To intCatSearchCount.Count - 1
                    ' The strict greater-than keeps the lowest index on a tie. When nothing
                    ' matched, every count is 0 and index 0, "Income", is selected.
                    If intCatSearchCount(I) > intCatSearchCount(maxI) Then
                        maxI = I
                    End If
                Next I

                cmbCategory.SelectedIndex = maxI
            Else
                For K = 0 To cmbCategory.Items.Count - 1
                    ' Setting SelectedIndex also runs the category handler, so the layout and the
                    ' asset list follow the guessed category.
                    If cmbCategory.Items(K) = strMatchCat Then
                        cmbCategory.SelectedIndex = K
                    End If
                Next K
            End If
        End If
    End Sub

    Private Sub lblTitle_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblTitle.MouseDown
        booFormFrame = True
        intX = e.X
        intY = e.Y
    End Sub

    Private Sub lblTitle_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblTitle.MouseMove
        If booFormFrame = True Then
            ' e.X and e.Y are relative to the label, so the label's own Left and Top are also
            ' subtracted. A label at Left 10 grabbed at X 5, with the cursor at 300, puts the
            ' window at 285.
            Me.Left = Control.MousePosition.X - intX - lblTitle.Left
            Me.Top = Control.MousePosition.Y - intY - lblTitle.Top
        End If
    End Sub

    Private Sub lblTitle_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblTitle.MouseUp
        booFormFrame = False
    End Sub

#End Region
End Class
