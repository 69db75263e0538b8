' The project's settings, in the form Visual Studio generates.
Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Partial Friend NotInheritable Class MySettings
        Inherits ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")> _
        Public Property Default_Yield() As Double
            Get
                Return CType(Me("Default_Yield"), Double)
            End Get
            Set(ByVal value As Double)
                Me("Default_Yield") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")> _
        Public Property Default_Term() As Integer
            Get
                Return CType(Me("Default_Term"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Default_Term") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")> _
        Public Property Default_CapitalCost() As Double
            Get
                Return CType(Me("Default_CapitalCost"), Double)
            End Get
            Set(ByVal value As Double)
                Me("Default_CapitalCost") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")> _
        Public Property Default_DepositType() As Integer
            Get
                Return CType(Me("Default_DepositType"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Default_DepositType") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")> _
        Public Property Default_DepositValue() As Double
            Get
                Return CType(Me("Default_DepositValue"), Double)
            End Get
            Set(ByVal value As Double)
                Me("Default_DepositValue") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")> _
        Public Property Default_DepostAdvancePays() As Integer
            Get
                Return CType(Me("Default_DepostAdvancePays"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Default_DepostAdvancePays") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")> _
        Public Property Default_comm() As Double
            Get
                Return CType(Me("Default_comm"), Double)
            End Get
            Set(ByVal value As Double)
                Me("Default_comm") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")> _
        Public Property Default_payPeriod() As Integer
            Get
                Return CType(Me("Default_payPeriod"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Default_payPeriod") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")> _
        Public Property Currency() As String
            Get
                Return CType(Me("Currency"), String)
            End Get
            Set(ByVal value As String)
                Me("Currency") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")> _
        Public Property VatRate() As Double
            Get
                Return CType(Me("VatRate"), Double)
            End Get
            Set(ByVal value As Double)
                Me("VatRate") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")> _
        Public Property Termin_CapCost_Orig() As String
            Get
                Return CType(Me("Termin_CapCost_Orig"), String)
            End Get
            Set(ByVal value As String)
                Me("Termin_CapCost_Orig") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")> _
        Public Property Termin_Deposit_Orig() As String
            Get
                Return CType(Me("Termin_Deposit_Orig"), String)
            End Get
            Set(ByVal value As String)
                Me("Termin_Deposit_Orig") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")> _
        Public Property Termin_Commission_Orig() As String
            Get
                Return CType(Me("Termin_Commission_Orig"), String)
            End Get
            Set(ByVal value As String)
                Me("Termin_Commission_Orig") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")> _
        Public Property Termin_Vat_Orig() As String
            Get
                Return CType(Me("Termin_Vat_Orig"), String)
            End Get
            Set(ByVal value As String)
                Me("Termin_Vat_Orig") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")> _
        Public Property Termin_CapCost() As String
            Get
                Return CType(Me("Termin_CapCost"), String)
            End Get
            Set(ByVal value As String)
                Me("Termin_CapCost") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")> _
        Public Property Termin_Deposit() As String
            Get
                Return CType(Me("Termin_Deposit"), String)
            End Get
            Set(ByVal value As String)
                Me("Termin_Deposit") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")> _
        Public Property Termin_Commission() As String
            Get
                Return CType(Me("Termin_Commission"), String)
            End Get
            Set(ByVal value As String)
                Me("Termin_Commission") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")> _
        Public Property Termin_Vat() As String
            Get
                Return CType(Me("Termin_Vat"), String)
            End Get
            Set(ByVal value As String)
                Me("Termin_Vat") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")> _
        Public Property VatRate_orig() As Double
            Get
                Return CType(Me("VatRate_orig"), Double)
            End Get
            Set(ByVal value As Double)
                Me("VatRate_orig") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")> _
        Public Property Termin_residual() As String
            Get
                Return CType(Me("Termin_residual"), String)
            End Get
            Set(ByVal value As String)
                Me("Termin_residual") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")> _
        Public Property Termin_residual_orig() As String
            Get
                Return CType(Me("Termin_residual_orig"), String)
            End Get
            Set(ByVal value As String)
                Me("Termin_residual_orig") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")> _
        Public Property TemplateFile() As String
            Get
                Return CType(Me("TemplateFile"), String)
            End Get
            Set(ByVal value As String)
                Me("TemplateFile") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")> _
        Public Property InstallRef() As String
            Get
                Return CType(Me("InstallRef"), String)
            End Get
            Set(ByVal value As String)
                Me("InstallRef") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")> _
        Public Property Termin_Yield_orig() As String
            Get
                Return CType(Me("Termin_Yield_orig"), String)
            End Get
            Set(ByVal value As String)
                Me("Termin_Yield_orig") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")> _
        Public Property Termin_Yield() As String
            Get
                Return CType(Me("Termin_Yield"), String)
            End Get
            Set(ByVal value As String)
                Me("Termin_Yield") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")> _
        Public Property Default_Term_number_Pays() As Integer
            Get
                Return CType(Me("Default_Term_number_Pays"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Default_Term_number_Pays") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("False")> _
        Public Property noadverts() As Boolean
            Get
                Return CType(Me("noadverts"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("noadverts") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")> _
        Public Property RegisterPeriod() As Integer
            Get
                Return CType(Me("RegisterPeriod"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("RegisterPeriod") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("2000-01-01")> _
        Public Property LastRegisteredDate() As Date
            Get
                Return CType(Me("LastRegisteredDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("LastRegisteredDate") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("2000-01-01")> _
        Public Property NoAdvertsExpireDate() As Date
            Get
                Return CType(Me("NoAdvertsExpireDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("NoAdvertsExpireDate") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")> _
        Public Property SecurityCode() As String
            Get
                Return CType(Me("SecurityCode"), String)
            End Get
            Set(ByVal value As String)
                Me("SecurityCode") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")> _
        Public Property ShouldUpgrade() As Boolean
            Get
                Return CType(Me("ShouldUpgrade"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ShouldUpgrade") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("http://localhost/")> _
        Public Property WebSite() As String
            Get
                Return CType(Me("WebSite"), String)
            End Get
            Set(ByVal value As String)
                Me("WebSite") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Lisa.My.MySettings
            Get
                Return Global.Lisa.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
