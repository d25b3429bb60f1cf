'------------------------------------------------------------------------------
' My.Settings of miteNo: the user-scoped options the screens keep between runs (printer names,
' batch counts, screen layouts ...). Kept by ApplicationSettingsBase in the user's user.config.
'------------------------------------------------------------------------------

Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property Bang_BeepIndex() As Integer
            Get
                Return CType(Me("Bang_BeepIndex"), Integer)
            End Get
            Set(value As Integer)
                Me("Bang_BeepIndex") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property Bang_Weibgu() As String
            Get
                Return CType(Me("Bang_Weibgu"), String)
            End Get
            Set(value As String)
                Me("Bang_Weibgu") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Besik_BixPrinter() As String
            Get
                Return CType(Me("Besik_BixPrinter"), String)
            End Get
            Set(value As String)
                Me("Besik_BixPrinter") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("9")>
        Public Property Besik_FontSize() As Integer
            Get
                Return CType(Me("Besik_FontSize"), Integer)
            End Get
            Set(value As Integer)
                Me("Besik_FontSize") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property Besik_LabelBottomMarign() As Integer
            Get
                Return CType(Me("Besik_LabelBottomMarign"), Integer)
            End Get
            Set(value As Integer)
                Me("Besik_LabelBottomMarign") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property Besik_SizeSet() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("Besik_SizeSet"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set(value As Global.System.Collections.Specialized.StringCollection)
                Me("Besik_SizeSet") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Besik_출력시합계표시안함() As Boolean
            Get
                Return CType(Me("Besik_출력시합계표시안함"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Besik_출력시합계표시안함") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property BML_CHART_NAME() As String
            Get
                Return CType(Me("BML_CHART_NAME"), String)
            End Get
            Set(value As String)
                Me("BML_CHART_NAME") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property BML_ID() As String
            Get
                Return CType(Me("BML_ID"), String)
            End Get
            Set(value As String)
                Me("BML_ID") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property BML_PWD() As String
            Get
                Return CType(Me("BML_PWD"), String)
            End Get
            Set(value As String)
                Me("BML_PWD") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property EyeExam_DefaultSelectionTabName() As String
            Get
                Return CType(Me("EyeExam_DefaultSelectionTabName"), String)
            End Get
            Set(value As String)
                Me("EyeExam_DefaultSelectionTabName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property EyeExam_DisplaySetting() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("EyeExam_DisplaySetting"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set(value As Global.System.Collections.Specialized.StringCollection)
                Me("EyeExam_DisplaySetting") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property EyeExam_Printer() As String
            Get
                Return CType(Me("EyeExam_Printer"), String)
            End Get
            Set(value As String)
                Me("EyeExam_Printer") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("6")>
        Public Property GallevelResult_검색시작개월설정() As Integer
            Get
                Return CType(Me("GallevelResult_검색시작개월설정"), Integer)
            End Get
            Set(value As Integer)
                Me("GallevelResult_검색시작개월설정") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property GallevelResultList_Size() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("GallevelResultList_Size"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set(value As Global.System.Collections.Specialized.StringCollection)
                Me("GallevelResultList_Size") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Gumsa_BaseWetak() As String
            Get
                Return CType(Me("Gumsa_BaseWetak"), String)
            End Get
            Set(value As String)
                Me("Gumsa_BaseWetak") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("20")>
        Public Property Gumsa_OutLabUpLoad_PrintRowsHeight() As Integer
            Get
                Return CType(Me("Gumsa_OutLabUpLoad_PrintRowsHeight"), Integer)
            End Get
            Set(value As Integer)
                Me("Gumsa_OutLabUpLoad_PrintRowsHeight") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1")>
        Public ReadOnly Property Gumsa_SeegeneServer() As String
            Get
                Return CType(Me("Gumsa_SeegeneServer"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1")>
        Public ReadOnly Property Gumsa_SinwonServer() As String
            Get
                Return CType(Me("Gumsa_SinwonServer"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1")>
        Public ReadOnly Property Gumsa_SmlOrderServer() As String
            Get
                Return CType(Me("Gumsa_SmlOrderServer"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1")>
        Public ReadOnly Property Gumsa_SmlResultServer() As String
            Get
                Return CType(Me("Gumsa_SmlResultServer"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1")>
        Public ReadOnly Property Gumsa_SqLabServer() As String
            Get
                Return CType(Me("Gumsa_SqLabServer"), String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property Gumsa_Weibgu() As Integer
            Get
                Return CType(Me("Gumsa_Weibgu"), Integer)
            End Get
            Set(value As Integer)
                Me("Gumsa_Weibgu") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1")>
        Public ReadOnly Property Gumsa_WunkyungServer() As String
            Get
                Return CType(Me("Gumsa_WunkyungServer"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1")>
        Public ReadOnly Property Gumsa_YujinServer() As String
            Get
                Return CType(Me("Gumsa_YujinServer"), String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Gumsa_위탁검사전송_채혈된항목만조회() As Boolean
            Get
                Return CType(Me("Gumsa_위탁검사전송_채혈된항목만조회"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Gumsa_위탁검사전송_채혈된항목만조회") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property Gumsa_화면저장() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("Gumsa_화면저장"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set(value As Global.System.Collections.Specialized.StringCollection)
                Me("Gumsa_화면저장") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Hyang_ChartPrint() As Boolean
            Get
                Return CType(Me("Hyang_ChartPrint"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Hyang_ChartPrint") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property Jusa_BatchCnt() As Integer
            Get
                Return CType(Me("Jusa_BatchCnt"), Integer)
            End Get
            Set(value As Integer)
                Me("Jusa_BatchCnt") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Jusa_UsePrintYmd() As Boolean
            Get
                Return CType(Me("Jusa_UsePrintYmd"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Jusa_UsePrintYmd") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property LabReceiptTime_Size() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("LabReceiptTime_Size"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set(value As Global.System.Collections.Specialized.StringCollection)
                Me("LabReceiptTime_Size") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property LabResultList_Size() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("LabResultList_Size"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set(value As Global.System.Collections.Specialized.StringCollection)
                Me("LabResultList_Size") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property ListPrint_Orientation() As Integer
            Get
                Return CType(Me("ListPrint_Orientation"), Integer)
            End Get
            Set(value As Integer)
                Me("ListPrint_Orientation") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Optometry_Kicho() As Boolean
            Get
                Return CType(Me("Optometry_Kicho"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Optometry_Kicho") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property Optometry_SizeSet() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("Optometry_SizeSet"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set(value As Global.System.Collections.Specialized.StringCollection)
                Me("Optometry_SizeSet") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("60")>
        Public Property ptbaseschedule_kindwidth() As Integer
            Get
                Return CType(Me("ptbaseschedule_kindwidth"), Integer)
            End Get
            Set(value As Integer)
                Me("ptbaseschedule_kindwidth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property SizeControl_Susul() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("SizeControl_Susul"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set(value As Global.System.Collections.Specialized.StringCollection)
                Me("SizeControl_Susul") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property SizeControl_SusulYeyak() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("SizeControl_SusulYeyak"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set(value As Global.System.Collections.Specialized.StringCollection)
                Me("SizeControl_SusulYeyak") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property SocialWork_ListTabIndex() As Integer
            Get
                Return CType(Me("SocialWork_ListTabIndex"), Integer)
            End Get
            Set(value As Integer)
                Me("SocialWork_ListTabIndex") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property TangJe_PrintCheop() As Boolean
            Get
                Return CType(Me("TangJe_PrintCheop"), Boolean)
            End Get
            Set(value As Boolean)
                Me("TangJe_PrintCheop") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property YakGuk_BachCnt() As Integer
            Get
                Return CType(Me("YakGuk_BachCnt"), Integer)
            End Get
            Set(value As Integer)
                Me("YakGuk_BachCnt") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property YakGuk_ChartPrint() As Boolean
            Get
                Return CType(Me("YakGuk_ChartPrint"), Boolean)
            End Get
            Set(value As Boolean)
                Me("YakGuk_ChartPrint") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property YakGuk_DotIndex() As Integer
            Get
                Return CType(Me("YakGuk_DotIndex"), Integer)
            End Get
            Set(value As Integer)
                Me("YakGuk_DotIndex") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property YakGuk_IbMents() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("YakGuk_IbMents"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set(value As Global.System.Collections.Specialized.StringCollection)
                Me("YakGuk_IbMents") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property YakGuk_OrderDay() As Boolean
            Get
                Return CType(Me("YakGuk_OrderDay"), Boolean)
            End Get
            Set(value As Boolean)
                Me("YakGuk_OrderDay") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property YakGuk_OutData() As Boolean
            Get
                Return CType(Me("YakGuk_OutData"), Boolean)
            End Get
            Set(value As Boolean)
                Me("YakGuk_OutData") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property YakGuk_UsePrintYmd() As Boolean
            Get
                Return CType(Me("YakGuk_UsePrintYmd"), Boolean)
            End Get
            Set(value As Boolean)
                Me("YakGuk_UsePrintYmd") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property YakGuk_WeMents() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("YakGuk_WeMents"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set(value As Global.System.Collections.Specialized.StringCollection)
                Me("YakGuk_WeMents") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Yakguk_마약약봉투출력() As Boolean
            Get
                Return CType(Me("Yakguk_마약약봉투출력"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Yakguk_마약약봉투출력") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Yakguk_바코드용법별출력() As Boolean
            Get
                Return CType(Me("Yakguk_바코드용법별출력"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Yakguk_바코드용법별출력") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Yakguk_바코드출력사용() As Boolean
            Get
                Return CType(Me("Yakguk_바코드출력사용"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Yakguk_바코드출력사용") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Yakguk_약봉투출력사용여부() As Boolean
            Get
                Return CType(Me("Yakguk_약봉투출력사용여부"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Yakguk_약봉투출력사용여부") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Yakguk_원내약봉투출력() As Boolean
            Get
                Return CType(Me("Yakguk_원내약봉투출력"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Yakguk_원내약봉투출력") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Yakguk_입원기본설정() As Boolean
            Get
                Return CType(Me("Yakguk_입원기본설정"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Yakguk_입원기본설정") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Yakguk_진료실분리설정() As Boolean
            Get
                Return CType(Me("Yakguk_진료실분리설정"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Yakguk_진료실분리설정") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Yakguk_처방일구분제거() As Boolean
            Get
                Return CType(Me("Yakguk_처방일구분제거"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Yakguk_처방일구분제거") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Yakguk_처방전출력시바코드출력() As Boolean
            Get
                Return CType(Me("Yakguk_처방전출력시바코드출력"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Yakguk_처방전출력시바코드출력") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Yakguk_향정약봉투출력() As Boolean
            Get
                Return CType(Me("Yakguk_향정약봉투출력"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Yakguk_향정약봉투출력") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Yakguk_바코드출력매수() As String
            Get
                Return CType(Me("Yakguk_바코드출력매수"), String)
            End Get
            Set(value As String)
                Me("Yakguk_바코드출력매수") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Yakguk_바코드출력양식() As String
            Get
                Return CType(Me("Yakguk_바코드출력양식"), String)
            End Get
            Set(value As String)
                Me("Yakguk_바코드출력양식") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Yakguk_바코드프린트경로() As String
            Get
                Return CType(Me("Yakguk_바코드프린트경로"), String)
            End Get
            Set(value As String)
                Me("Yakguk_바코드프린트경로") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Yakguk_약봉투프린트경로() As String
            Get
                Return CType(Me("Yakguk_약봉투프린트경로"), String)
            End Get
            Set(value As String)
                Me("Yakguk_약봉투프린트경로") = value
            End Set
        End Property

    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.miteNo.My.MySettings
            Get
                Return Global.miteNo.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
