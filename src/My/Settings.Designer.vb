Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                'Mono saves a setting that was never read or set as blank, so each one is set again first
                For Each prpSetting As Global.System.Configuration.SettingsProperty In My.Settings.Properties
                    My.Settings(prpSetting.Name) = My.Settings(prpSetting.Name)
                Next
                My.Settings.Save()
            End If
        End Sub

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property BudgetInUse() As String
            Get
                Return CType(Me("BudgetInUse"), String)
            End Get
            Set(ByVal value As String)
                Me("BudgetInUse") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property booFirstTimeOpen() As Boolean
            Get
                Return CType(Me("booFirstTimeOpen"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("booFirstTimeOpen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property booFullVersActivated() As Boolean
            Get
                Return CType(Me("booFullVersActivated"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("booFullVersActivated") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property intTrialTransCnt() As Integer
            Get
                Return CType(Me("intTrialTransCnt"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("intTrialTransCnt") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property booShowSideBar() As Boolean
            Get
                Return CType(Me("booShowSideBar"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("booShowSideBar") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property booEnableNotif() As Boolean
            Get
                Return CType(Me("booEnableNotif"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("booEnableNotif") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property booCloseTransWindow() As Boolean
            Get
                Return CType(Me("booCloseTransWindow"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("booCloseTransWindow") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property booAutoPayBills() As Boolean
            Get
                Return CType(Me("booAutoPayBills"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("booAutoPayBills") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property booShowComments() As Boolean
            Get
                Return CType(Me("booShowComments"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("booShowComments") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property booShowTips() As Boolean
            Get
                Return CType(Me("booShowTips"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("booShowTips") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property booAdvancedTrans() As Boolean
            Get
                Return CType(Me("booAdvancedTrans"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("booAdvancedTrans") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property booEmailDaily() As Boolean
            Get
                Return CType(Me("booEmailDaily"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("booEmailDaily") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property booPasswordProtect() As Boolean
            Get
                Return CType(Me("booPasswordProtect"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("booPasswordProtect") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property strPassword() As String
            Get
                Return CType(Me("strPassword"), String)
            End Get
            Set(ByVal value As String)
                Me("strPassword") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property booShowFreeBalance() As Boolean
            Get
                Return CType(Me("booShowFreeBalance"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("booShowFreeBalance") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property booBudgetSimpleView() As Boolean
            Get
                Return CType(Me("booBudgetSimpleView"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("booBudgetSimpleView") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("7")> _
        Public Property intSoonBills() As Integer
            Get
                Return CType(Me("intSoonBills"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("intSoonBills") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property intInternalPrinterSetting() As Integer
            Get
                Return CType(Me("intInternalPrinterSetting"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("intInternalPrinterSetting") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property intDedCat() As Integer
            Get
                Return CType(Me("intDedCat"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("intDedCat") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("CPP")> _
        Public Property strDedName1() As String
            Get
                Return CType(Me("strDedName1"), String)
            End Get
            Set(ByVal value As String)
                Me("strDedName1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("EI")> _
        Public Property strDedName2() As String
            Get
                Return CType(Me("strDedName2"), String)
            End Get
            Set(ByVal value As String)
                Me("strDedName2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Income Tax")> _
        Public Property strDedName3() As String
            Get
                Return CType(Me("strDedName3"), String)
            End Get
            Set(ByVal value As String)
                Me("strDedName3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Other")> _
        Public Property strDedName4() As String
            Get
                Return CType(Me("strDedName4"), String)
            End Get
            Set(ByVal value As String)
                Me("strDedName4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property strEmailList() As String
            Get
                Return CType(Me("strEmailList"), String)
            End Get
            Set(ByVal value As String)
                Me("strEmailList") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property strUserPin() As String
            Get
                Return CType(Me("strUserPin"), String)
            End Get
            Set(ByVal value As String)
                Me("strUserPin") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property strExpendColWidths() As String
            Get
                Return CType(Me("strExpendColWidths"), String)
            End Get
            Set(ByVal value As String)
                Me("strExpendColWidths") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property strIncomeColWidths() As String
            Get
                Return CType(Me("strIncomeColWidths"), String)
            End Get
            Set(ByVal value As String)
                Me("strIncomeColWidths") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property strCatTotalsColWidths() As String
            Get
                Return CType(Me("strCatTotalsColWidths"), String)
            End Get
            Set(ByVal value As String)
                Me("strCatTotalsColWidths") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.MoneyPlanPro.My.MySettings
            Get
                Return Global.MoneyPlanPro.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
