Imports System.Data.OleDb
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Windows.Forms.DataVisualization.Charting
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmBudget
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to this check box's events with a Handles clause. Assigning a
    ''' different control to the field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents chkSimpleView As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Single keeps about 7 significant digits, so between 65,536 and 131,072 adjacent values are
    ''' 0.0078125 apart and cents in larger amounts or long sums can round.
    ''' </summary>
    Private sinTotBudget As Single
    Private intCnt As Integer
    ''' <summary>
    ''' The other Single totals below have the same rounding limits described for the budget total.
    ''' Equality tests between them can therefore miss by a fraction of a cent.
    ''' </summary>
    Private sinTotIncome As Single
    Private sinInitialBal As Single
    Private sinEndBalance As Single
    Private sinTotSavings As Single
    Private sinTotExp As Single
    Private booDrag As Boolean
    Private booDragExpenseDGV As Boolean
    ''' <summary>
    ''' Boolean fields start as False even without an initializer, so this flag and the cell-editing
    ''' flag below begin in the same state as the flags declared without one.
    ''' </summary>
    Private booPieBig As Boolean = False
    Private strBufCategory As String
    Private sinBufAmount As Single
    Private strBufExpType As String
    Private strBufExpPercent As String
    Private strBufGroup As String
    Private intLastRow As Integer
    '/// Stores the position of the currently selected expense DGV cell.
    Private intSelectedCol As Integer
    Private intSelectedRow As Integer
    Private booExpFxgSelected As Boolean
    Private sinFundsInUse As Single
    Private booEditingCell As Boolean = False
    Private sinChtHt As Single
    Private sinChtTop As Single
    Private strCats As String
    Private booFormFrame As Boolean
    ''' <summary>
    ''' In Visual Basic the As clause applies to every name in the list, so intX and intY are both
    ''' Integer and both start at 0.
    ''' </summary>
    Private intX, intY As Integer

    Private fromIndex As Integer
    Private dragIndex As Integer
    ''' <summary>
    ''' Rectangle is a structure, so this field starts as a zero-size rectangle at the origin rather
    ''' than as Nothing.
    ''' </summary>
    Private dragRect As Rectangle

    ''' <summary>
    ''' Each help text joins its paragraphs with two vbCrLf pairs, which leaves one blank line
    ''' between paragraphs.
    ''' </summary>
    Private Const Rule1 As String = "In most cases you want to make your Expected Monthly Expenses equal your Expected Monthly Expenses.  You DEFINITELY do not want your expenses to exceed your income unless you have savings to draw from to make up the difference, and it is only for a short time.  Alternatively you also do not want to leave excess dollars from your income (Month End Surplus) floating around unaccounted for in your budget because then that extra money isn’t serving a purpose for YOU." + vbCrLf + vbCrLf + "If you have extra money left over – GREAT!  Put it into a Savings Fund category and start putting it towards a goal.  Be intentional about every dollar."
    Private Const Rule2 As String = "You put a certain amount into it each month and the balance grows.  When the time comes you can break it open and dip into it." + vbCrLf + vbCrLf + "MoneyPlan Savings Funds are like piggy banks – it’s a special place to set aside a part of your total cash for a future purpose.  Every month you contribute more into it so it grows, and when the time comes, break it open and dip into it!  Create a Savings Acount by going to Records -> Savings Funds." + vbCrLf + vbCrLf + "Savings funds exist autonomously from any single budget, which means you can switch back and forth between different budgets but each Savings Fund and its balance remains.  Adding a Savings Fund to your budget is what determines how much you contribute to the Savings Fund on a monthly basis."
    Private Const Rule3 As String = "Total Balance is the sum of all your bank accounts plus your cash on hand.  Do not include investment funds or long term savings where you can’t withdraw your money on short notice.  Handle those through the Assets/Debt Management tool."
    ''' <summary>
    ''' The two literals are joined with + across a line break. The two spaces at the end of the
    ''' first literal keep its last sentence apart from the next one.
    ''' </summary>
    Private Const Rule4 As String = "In MoneyPlan its easy to maintain multiple saved budgets, and switch back and forth between them.  Maybe you make more money in the summer than in the winter?  " +
                                    "Make one 'Summer' budget, and one 'Winter' budget, and switch between them as needed.  Or even create hypothetical budgets and forecast how things would look if your financial situation changed (get a promotion or took a pay cut?)"

    ''' <summary>
    ''' The control fields are Nothing until InitializeComponent sets them up, so any setup added to
    ''' this constructor must come after that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even when disposing the component container throws.
        Try
            ' The Nothing check prevents a NullReferenceException when no container was created.
            ' The components are released only when disposing is True, not on a finalizer call
            ' where disposing is False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing disposing through lets the base Form release its own resources in the same
            ' mode.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
