' Stand-in for the Microsoft.Office.Interop.Excel types that modExcelHandler uses (Application,
' Workbooks.Open, Workbook.Sheets/Save, Worksheet.Range by address, Range.Value2, Quit).
' Excel and its COM interop are not to be had on Mono/Linux. Workbooks are kept in memory; there
' is no spreadsheet writer here, so Save refuses instead of pretending to have written the file.
Imports System.Collections.Generic
Imports System.IO

Namespace Microsoft.Office.Interop.Excel

    Public Class Application
        Private ReadOnly mWorkbooks As New Workbooks()

        Public ReadOnly Property Workbooks As Workbooks
            Get
                Return mWorkbooks
            End Get
        End Property

        Public Sub Quit()
            mWorkbooks.Clear()
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly mcolBooks As New List(Of Workbook)

        Public Function Open(ByVal Filename As String, Optional ByVal UpdateLinks As Object = Nothing,
                             Optional ByVal [ReadOnly] As Object = Nothing) As Workbook
            If Not File.Exists(Filename) Then Throw New FileNotFoundException("Workbook not found.", Filename)
            Dim wb As New Workbook(Filename)
            mcolBooks.Add(wb)
            Return wb
        End Function

        Friend Sub Clear()
            mcolBooks.Clear()
        End Sub
    End Class

    Public Class Workbook
        Private ReadOnly mstrFullName As String
        Private ReadOnly mSheets As New Sheets()

        Friend Sub New(ByVal strFullName As String)
            mstrFullName = strFullName
        End Sub

        Public ReadOnly Property Sheets As Sheets
            Get
                Return mSheets
            End Get
        End Property

        Public Sub Save()
            Throw New NotSupportedException("There is no Excel here to save " & mstrFullName & ".")
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly mcolSheets As New List(Of Worksheet) From {New Worksheet()}

        ''' <summary>1-based, as in Excel.</summary>
        Default Public ReadOnly Property Item(ByVal Index As Object) As Object
            Get
                Return mcolSheets(CInt(Index) - 1)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Private ReadOnly mcolCells As New Dictionary(Of String, Range)(StringComparer.OrdinalIgnoreCase)

        ''' <summary>The cell at an address such as "A1".</summary>
        Public ReadOnly Property Range(ByVal Cell1 As Object) As Range
            Get
                Dim strAddress As String = CStr(Cell1)
                If Not mcolCells.ContainsKey(strAddress) Then mcolCells(strAddress) = New Range()
                Return mcolCells(strAddress)
            End Get
        End Property
    End Class

    Public Class Range
        Public Property Value2 As Object
    End Class

End Namespace
