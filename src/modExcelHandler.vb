Imports Microsoft.Win32
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.IO

Module modExcelHandler

    Public Sub ExcelHandlers()

        ' Instantiate an Openfiledialog window with a filter for xlsx extensions:
        Dim dialog As New OpenFileDialog() With {
            .Filter = "Excel Spreadsheet Files|*.xlsx|All Files (*.*)|*.*",
            .Title = "Select File"
        }

        ' Show the Dialog.
        ' If the user clicked OK in the dialog, 
        ' open the selected file in Excel:
        If dialog.ShowDialog() = DialogResult.OK Then

            Dim oFile As New FileInfo(dialog.FileName)

            Const excelApplicationClsidString As String =
                "00024500-0000-0000-C000-000000000046"

            ' Instantiate Excel 
            Dim excelObj As Excel.Application
            Dim excelApplicationType As Type =
                Type.GetTypeFromCLSID(New Guid(excelApplicationClsidString))

            If excelApplicationType Is Nothing Then
                System.Windows.MessageBox.Show("Could not load Excel.exe")
                Return
            End If

            excelObj = Activator.CreateInstance(excelApplicationType)

            Try
                ' Open and set a workbook
                Dim wbs As Excel.Workbooks = excelObj.Workbooks
                ' The third argument, ReadOnly, is False, so the workbook opens writable and Save
                ' below writes back to the same file.
                Dim workbook As Excel.Workbook =
                    wbs.Open(oFile.FullName, , False)

                Dim worksheet As Excel.Worksheet = workbook.Sheets(1)

                ' Get access to a cell in the first sheet:
                Dim _excelCell As Object = worksheet.Range("A1")

                _excelCell.Value2 = "I did it again!!!"

                ' Save file
                workbook.Save()
            Finally
                ' Quit Excel, also when the workbook fails to open or save.
                excelObj.Quit()
            End Try

        End If
    End Sub

End Module
