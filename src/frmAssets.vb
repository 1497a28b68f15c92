Partial Public Class frmAssets
    Inherits System.Windows.Forms.Form

    Friend WithEvents lstAssets As System.Windows.Forms.ListBox
    Friend WithEvents Assets As System.Windows.Forms.TabPage
    Friend WithEvents fxgEventRecord As System.Windows.Forms.DataGridView
    Friend WithEvents lblAvgCostLastYr As System.Windows.Forms.Label
    Friend WithEvents lblTotCostLastYr As System.Windows.Forms.Label
    Friend WithEvents lblAvgSinceAqu As System.Windows.Forms.Label
    Friend WithEvents lblTotalCostSinceAqu As System.Windows.Forms.Label
    Friend WithEvents datAquired As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtAssoDebt As System.Windows.Forms.TextBox
    Friend WithEvents txtEstValue As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblIDNum As System.Windows.Forms.Label
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents Investments As System.Windows.Forms.TabPage
    Friend WithEvents lblLoanID As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtLoanNotes As System.Windows.Forms.TextBox
    Friend WithEvents lblTotDebt As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents lblTotCash As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents lblTotInvestments As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents mnuDeleteLoanPoint As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuDeleteLoanPt As System.Windows.Forms.ToolStripMenuItem

    Private Sub frmAssets_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Me.MdiParent Is frmMain Then Exit Sub 'Mono loads the form again once it has its MDI parent
        Me.MdiParent = frmMain
        '*****************************************************************
        '   Assets Tab
        '*****************************************************************
        'Before attempting to read information from a save file, check to see if it exists.
        If IO.File.Exists(CommonDirectory & "\Assets.txt") = True Then
            'If the file exists, we have information previously stored.
            FileClose(1) 'First make sure the file is closed
            ' Input reads fields in the order WriteLine wrote them. An asset record has six
            ' fields: ID, name, value, debt, date and note.
            FileOpen(1, CommonDirectory & "\Assets.txt", OpenMode.Input) 'Open to read the known assets...because we have done before and we have a file like it
            Do While Not EOF(1)
                Input(1, intIDNum)
                Input(1, strAssetName)
                Input(1, sinEstVal)
                Input(1, sinDebt)
                Input(1, strDate)
                Input(1, strNote)
                'Add the Details to the ListBox
                lstAssets.Items.Add(intIDNum & "A" & " - " & strAssetName)
            Loop
            FileClose(1) 'Close the file when we are through with it
        Else
            'If File Does Not Exist - First being first time use
            FileClose(1) 'First make sure the file is closed
            ' Opening in Append mode creates an empty file, so later reads and appends find it in
            ' place.
            FileOpen(1, CommonDirectory & "\Assets.txt", OpenMode.Append) 'Open The File
            FileClose(1) 'Close the file when we are through with it
        End If
        '*****************************************************************
        '   Investments Tab
        '*****************************************************************
        If IO.File.Exists(CommonDirectory & "\Investments.txt") = True Then
            'If the file exists, we have information previously stored.
            FileClose(1) 'First make sure the file is closed
            FileOpen(1, CommonDirectory & "\Investments.txt", OpenMode.Input) 'Open to read the known investments...because we have done before and we have a file like it
            Do While Not EOF(1)
                ' Investment and loan records have four fields each, unlike the six fields of an
                ' asset record.
                Input(1, intIDNum)
                Input(1, strAssetName)
                Input(1, strDateAquired)
                Input(1, strNote)
                'Add the Details to the ListBox
                lstAssets.Items.Add(intIDNum & "i" & " - " & strAssetName)
            Loop
            FileClose(1) 'Close the file when we are through with it
        Else
            'If File Does Not Exist - First being first time use
            FileClose(1) 'First make sure the file is closed
            FileOpen(1, CommonDirectory & "\Investments.txt", OpenMode.Append) 'Open The File
            FileClose(1) 'Close the file when we are through with it
        End If
        'This end if ends the check for the investment file
        '*****************************************************************
        '   Loans
        '*****************************************************************
        If IO.File.Exists(CommonDirectory & "\Loans.txt") = True Then
            'If the file exists, we have information previously stored.
            FileClose(1) 'First make sure the file is closed
            FileOpen(1, CommonDirectory & "\Loans.txt", OpenMode.Input) 'Open to read the known loans...because we have done before and we have a file like it
            Do While Not EOF(1)
                Input(1, intIDNum)
                Input(1, strAssetName)
                Input(1, strDateAquired)
                Input(1, strNote)
                'Add the Details to the ListBox
                lstAssets.Items.Add(intIDNum & "L" & " - " & strAssetName)
            Loop
            FileClose(1) 'Close the file when we are through with it
        Else
            'If File Does Not Exist - First being first time use
            FileClose(1) 'First make sure the file is closed
            FileOpen(1, CommonDirectory & "\Loans.txt", OpenMode.Append) 'Open The File
            FileClose(1) 'Close the file when we are through with it
        End If
        'This end if ends the check for the loan file
        If lstAssets.Items.Count > 0 Then lstAssets.SelectedIndex = 0
        ' Totals are computed only after all three files have been loaded into the list.
        Call TotalAssetsDebt()
        Call ReadNotes(Me)
    End Sub
    Private Sub cmdNewAsset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewAsset.Click
        txtAssoDebt.Clear()
        txtEstValue.Clear()
        txtNotes.Clear()
        fxgEventRecord.Rows.Clear()
        txtName.Clear()
        lblTotalCostSinceAqu.Text = ""
        lblTotCostLastYr.Text = ""
        lblAvgCostLastYr.Text = ""
        lblAvgSinceAqu.Text = ""
        'This sets the default ID number starting a 100 and then adds one step by step
        intIDNum = 100
        If lstAssets.Items.Count = 0 Then
            'If we have no entries, start at 100
            intIDNum = 100
        Else
            'If there are assets in the file, we need to add 1 to the last id number and start from there
            For intCounter As Integer = 0 To lstAssets.Items.Count - 1
                ' Each entry starts with a three-digit ID taken from its first three characters,
                ' and assets, investments and loans all share one ID range. For example, "105A -
                ' Car" and "107i - Fund" give a next ID of 108.
                If Val(Mid(lstAssets.Items(intCounter), 1, 3)) > intIDNum Then
                    intIDNum = Val(Mid(lstAssets.Items(intCounter), 1, 3))
                End If
            Next
            ' An empty list gives 100, but any existing entry gives at least 101, because the
            ' search starts from 100.
            intIDNum = intIDNum + 1
        End If
        lblIDNum.Text = intIDNum & "A"
        txtName.Focus()
    End Sub
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim bolExists As Boolean = False
        If lstAssets.Items.Count = 0 Then lblIDNum.Text = "101A"
        For intCounter3 As Integer = 0 To lstAssets.Items.Count - 1
            ' A record counts as existing if a list entry starts with the ID label (with its "A"),
            ' so an edited name updates the record.
            If lstAssets.Items(intCounter3).ToString.StartsWith(lblIDNum.Text & " - ") Then
                bolExists = True
                Exit For
            End If
        Next
        If bolExists = True Then 'If we have it in the ListBox Already
            ' This is an addition to a existing record so we need to update the file
            'Before attempting to read information from a save file, check to see if it exists.
            If IO.File.Exists(CommonDirectory & "\Assets.txt") = True Then
                'If the file exists, we have information previously stored.
                FileClose(1, 2) 'First make sure the files are closed
                FileOpen(1, CommonDirectory & "\Assets.txt", OpenMode.Input) 'Open to read the known assets...because we have done before and we have a file like it
                FileOpen(2, CommonDirectory & "\Assets - Buf.txt", OpenMode.Append) 'Open to write the changed info to database
                Do While Not EOF(1)
                    Input(1, intIDNum)
                    Input(1, strAssetName)
                    Input(1, sinEstVal)
                    Input(1, sinDebt)
                    Input(1, strDate)
                    Input(1, strNote)
                    ' Val stops at the first non-digit, so "105A" compares as 105.
                    If intIDNum = Val(lblIDNum.Text) Then
                        strAssetName = txtName.Text.Replace(Chr(34), "''")
                        strNote = txtNotes.Text.Replace(Chr(34), "''")
                        'Asset id number needs to be the same.. no change there... and it needs to be only three
                        intIDNum = Val(Mid(lblIDNum.Text, 1, 3))
                        sinEstVal = Val(RemNonNums(txtEstValue.Text))
                        sinDebt = Val(RemNonNums(txtAssoDebt.Text))
                        datConvertDate = datAquired.Value
                        strDate = Format(datConvertDate, "dd-MMM-yy")
                    End If
                    ' Every record is copied to the buffer file, and only the matching one is
                    ' replaced. All six fields must stay in this order, or reads from Assets.txt
                    ' will misalign.
                    WriteLine(2, intIDNum, strAssetName, sinEstVal, sinDebt, strDate, strNote)
                Loop
                FileClose(1, 2) 'Once we are done with the file, close it out
                Kill(CommonDirectory & "\Assets.txt")
                My.Computer.FileSystem.RenameFile(CommonDirectory & "\Assets - Buf.txt", "Assets.txt")
            End If
        ElseIf bolExists = False Then 'If we do not have it in the listbox already
            'This is a NEW ENTRY, not in the file or ListBox
            strAssetName = txtName.Text.Replace(Chr(34), "''")
            strNote = txtNotes.Text.Replace(Chr(34), "''")
            intIDNum = Val(lblIDNum.Text)
            ' Val of an empty string is 0, so a blank value or debt is saved as zero.
            sinEstVal = Val(RemNonNums(txtEstValue.Text))
            sinDebt = Val(RemNonNums(txtAssoDebt.Text))
            datConvertDate = datAquired.Value
            ' The date is stored as text with a two-digit year.
            strDate = Format(datConvertDate, "dd-MMM-yy")
            'This creates a new record for the asset
            FileClose(1) 'First make sure the file is closed
            FileOpen(1, CommonDirectory & "\Assets.txt", OpenMode.Append) 'Open to add the new asset to the file
            WriteLine(1, intIDNum, strAssetName, sinEstVal, sinDebt, strDate, strNote)
            FileClose(1)
            ' The item is rebuilt as "ID" + "A" + " - " + name, so later saves can match it
            ' against the label.
            lstAssets.SelectedIndex = lstAssets.Items.Add(intIDNum & "A" & " - " & txtName.Text)
        End If
        ' Totals are refreshed after both new and updated saves.
        Call TotalAssetsDebt()
    End Sub
End Class
