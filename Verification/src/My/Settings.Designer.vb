Option Strict On
Option Explicit On

' The program's settings (My.Settings), as the settings designer generates them: every setting
' the verification screens read, typed from their use, with plain defaults. User-scoped, so
' Save writes them to the user's settings file.
Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ' Mono saves a setting still at its default as an empty value, which reads back as Color.Empty
        ' (or ""): every setting is given its value before saving, so the file holds it.
        Public Overrides Sub Save()
            For Each p As Global.System.Configuration.SettingsProperty In Me.Properties
                Me(p.Name) = Me(p.Name)
            Next
            MyBase.Save()
        End Sub

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Ack() As Boolean
            Get
                Return CType(Me("Ack"),Boolean)
            End Get
            Set
                Me("Ack") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ASM() As Boolean
            Get
                Return CType(Me("ASM"),Boolean)
            End Get
            Set
                Me("ASM") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AutoPack() As Boolean
            Get
                Return CType(Me("AutoPack"),Boolean)
            End Get
            Set
                Me("AutoPack") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AutoUpdate() As Boolean
            Get
                Return CType(Me("AutoUpdate"),Boolean)
            End Get
            Set
                Me("AutoUpdate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property BackUpPack() As Boolean
            Get
                Return CType(Me("BackUpPack"),Boolean)
            End Get
            Set
                Me("BackUpPack") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Barcode() As String
            Get
                Return CType(Me("Barcode"),String)
            End Get
            Set
                Me("Barcode") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("9600")>  _
        Public Property Baud() As Integer
            Get
                Return CType(Me("Baud"),Integer)
            End Get
            Set
                Me("Baud") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BCodeFontStart() As String
            Get
                Return CType(Me("BCodeFontStart"),String)
            End Get
            Set
                Me("BCodeFontStart") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BCodeFontStop() As String
            Get
                Return CType(Me("BCodeFontStop"),String)
            End Get
            Set
                Me("BCodeFontStop") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property BeepOff() As Boolean
            Get
                Return CType(Me("BeepOff"),Boolean)
            End Get
            Set
                Me("BeepOff") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("PaleGreen")>  _
        Public Property CBack() As Global.System.Drawing.Color
            Get
                Return CType(Me("CBack"),Global.System.Drawing.Color)
            End Get
            Set
                Me("CBack") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property CFore() As Global.System.Drawing.Color
            Get
                Return CType(Me("CFore"),Global.System.Drawing.Color)
            End Get
            Set
                Me("CFore") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ColorSL() As Boolean
            Get
                Return CType(Me("ColorSL"),Boolean)
            End Get
            Set
                Me("ColorSL") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CRLF() As Boolean
            Get
                Return CType(Me("CRLF"),Boolean)
            End Get
            Set
                Me("CRLF") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("8")>  _
        Public Property Databits() As Integer
            Get
                Return CType(Me("Databits"),Integer)
            End Get
            Set
                Me("Databits") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property DefaultShipDate() As Integer
            Get
                Return CType(Me("DefaultShipDate"),Integer)
            End Get
            Set
                Me("DefaultShipDate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DetailCols() As Global.Verification.ColumnInfoList
            Get
                Return CType(Me("DetailCols"),Global.Verification.ColumnInfoList)
            End Get
            Set
                Me("DetailCols") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FAS() As Boolean
            Get
                Return CType(Me("FAS"),Boolean)
            End Get
            Set
                Me("FAS") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Flow() As Boolean
            Get
                Return CType(Me("Flow"),Boolean)
            End Get
            Set
                Me("Flow") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FTPEnable() As Boolean
            Get
                Return CType(Me("FTPEnable"),Boolean)
            End Get
            Set
                Me("FTPEnable") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FtpHost() As String
            Get
                Return CType(Me("FtpHost"),String)
            End Get
            Set
                Me("FtpHost") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FtpPassive() As Boolean
            Get
                Return CType(Me("FtpPassive"),Boolean)
            End Get
            Set
                Me("FtpPassive") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FtpPassword() As String
            Get
                Return CType(Me("FtpPassword"),String)
            End Get
            Set
                Me("FtpPassword") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FTPPath() As String
            Get
                Return CType(Me("FTPPath"),String)
            End Get
            Set
                Me("FTPPath") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("21")>  _
        Public Property FtpPort() As Integer
            Get
                Return CType(Me("FtpPort"),Integer)
            End Get
            Set
                Me("FtpPort") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FtpUser() As String
            Get
                Return CType(Me("FtpUser"),String)
            End Get
            Set
                Me("FtpUser") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property GreyRpt() As Boolean
            Get
                Return CType(Me("GreyRpt"),Boolean)
            End Get
            Set
                Me("GreyRpt") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property GROUP() As Boolean
            Get
                Return CType(Me("GROUP"),Boolean)
            End Get
            Set
                Me("GROUP") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property HDAddr1() As String
            Get
                Return CType(Me("HDAddr1"),String)
            End Get
            Set
                Me("HDAddr1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property HDAddr2() As String
            Get
                Return CType(Me("HDAddr2"),String)
            End Get
            Set
                Me("HDAddr2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property HDAddr3() As String
            Get
                Return CType(Me("HDAddr3"),String)
            End Get
            Set
                Me("HDAddr3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property HDAddr4() As String
            Get
                Return CType(Me("HDAddr4"),String)
            End Get
            Set
                Me("HDAddr4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property HDAddrLab() As String
            Get
                Return CType(Me("HDAddrLab"),String)
            End Get
            Set
                Me("HDAddrLab") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property HDCompany() As String
            Get
                Return CType(Me("HDCompany"),String)
            End Get
            Set
                Me("HDCompany") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property HDFld1() As String
            Get
                Return CType(Me("HDFld1"),String)
            End Get
            Set
                Me("HDFld1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property HDFld2() As String
            Get
                Return CType(Me("HDFld2"),String)
            End Get
            Set
                Me("HDFld2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property HDFld3() As String
            Get
                Return CType(Me("HDFld3"),String)
            End Get
            Set
                Me("HDFld3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property HDFld4() As String
            Get
                Return CType(Me("HDFld4"),String)
            End Get
            Set
                Me("HDFld4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property HDFld5() As String
            Get
                Return CType(Me("HDFld5"),String)
            End Get
            Set
                Me("HDFld5") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property HDLab1() As String
            Get
                Return CType(Me("HDLab1"),String)
            End Get
            Set
                Me("HDLab1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property HDLab2() As String
            Get
                Return CType(Me("HDLab2"),String)
            End Get
            Set
                Me("HDLab2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property HDLab3() As String
            Get
                Return CType(Me("HDLab3"),String)
            End Get
            Set
                Me("HDLab3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property HDLab4() As String
            Get
                Return CType(Me("HDLab4"),String)
            End Get
            Set
                Me("HDLab4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property HDLab5() As String
            Get
                Return CType(Me("HDLab5"),String)
            End Get
            Set
                Me("HDLab5") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property HideClearedErrors() As Boolean
            Get
                Return CType(Me("HideClearedErrors"),Boolean)
            End Get
            Set
                Me("HideClearedErrors") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property HideSLClearErrors() As Boolean
            Get
                Return CType(Me("HideSLClearErrors"),Boolean)
            End Get
            Set
                Me("HideSLClearErrors") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property INV() As Boolean
            Get
                Return CType(Me("INV"),Boolean)
            End Get
            Set
                Me("INV") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LastBin() As String
            Get
                Return CType(Me("LastBin"),String)
            End Get
            Set
                Me("LastBin") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("00000000-0000-0000-0000-000000000000")>  _
        Public Property LastCompanyID() As Global.System.Guid
            Get
                Return CType(Me("LastCompanyID"),Global.System.Guid)
            End Get
            Set
                Me("LastCompanyID") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1970-01-01")>  _
        Public Property LastItem() As Date
            Get
                Return CType(Me("LastItem"),Date)
            End Get
            Set
                Me("LastItem") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property LastPrintIsFile() As Boolean
            Get
                Return CType(Me("LastPrintIsFile"),Boolean)
            End Get
            Set
                Me("LastPrintIsFile") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LastRemoteDevice() As String
            Get
                Return CType(Me("LastRemoteDevice"),String)
            End Get
            Set
                Me("LastRemoteDevice") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LastS3Settings() As String
            Get
                Return CType(Me("LastS3Settings"),String)
            End Get
            Set
                Me("LastS3Settings") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LastS3Sites() As String
            Get
                Return CType(Me("LastS3Sites"),String)
            End Get
            Set
                Me("LastS3Sites") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LastSite() As String
            Get
                Return CType(Me("LastSite"),String)
            End Get
            Set
                Me("LastSite") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1970-01-01")>  _
        Public Property LastUOM() As Date
            Get
                Return CType(Me("LastUOM"),Date)
            End Get
            Set
                Me("LastUOM") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property LidAuto() As Boolean
            Get
                Return CType(Me("LidAuto"),Boolean)
            End Get
            Set
                Me("LidAuto") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property LidLot() As Boolean
            Get
                Return CType(Me("LidLot"),Boolean)
            End Get
            Set
                Me("LidLot") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property LidSerial() As Boolean
            Get
                Return CType(Me("LidSerial"),Boolean)
            End Get
            Set
                Me("LidSerial") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ListCols() As Global.Verification.ColumnInfoList
            Get
                Return CType(Me("ListCols"),Global.Verification.ColumnInfoList)
            End Get
            Set
                Me("ListCols") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Location() As String
            Get
                Return CType(Me("Location"),String)
            End Get
            Set
                Me("Location") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property LoginOn() As Boolean
            Get
                Return CType(Me("LoginOn"),Boolean)
            End Get
            Set
                Me("LoginOn") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Lot #")>  _
        Public Property LotPrefix() As String
            Get
                Return CType(Me("LotPrefix"),String)
            End Get
            Set
                Me("LotPrefix") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ManualEntry() As Boolean
            Get
                Return CType(Me("ManualEntry"),Boolean)
            End Get
            Set
                Me("ManualEntry") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property MemoSource() As Short
            Get
                Return CType(Me("MemoSource"),Short)
            End Get
            Set
                Me("MemoSource") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MemoText() As String
            Get
                Return CType(Me("MemoText"),String)
            End Get
            Set
                Me("MemoText") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property MobileKeys() As Boolean
            Get
                Return CType(Me("MobileKeys"),Boolean)
            End Get
            Set
                Me("MobileKeys") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property MultiScan() As Boolean
            Get
                Return CType(Me("MultiScan"),Boolean)
            End Get
            Set
                Me("MultiScan") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property NINV() As Boolean
            Get
                Return CType(Me("NINV"),Boolean)
            End Get
            Set
                Me("NINV") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NonePrefix() As String
            Get
                Return CType(Me("NonePrefix"),String)
            End Get
            Set
                Me("NonePrefix") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
        Public Property NSBack() As Global.System.Drawing.Color
            Get
                Return CType(Me("NSBack"),Global.System.Drawing.Color)
            End Get
            Set
                Me("NSBack") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Gray")>  _
        Public Property NSFore() As Global.System.Drawing.Color
            Get
                Return CType(Me("NSFore"),Global.System.Drawing.Color)
            End Get
            Set
                Me("NSFore") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property NSOn() As Boolean
            Get
                Return CType(Me("NSOn"),Boolean)
            End Get
            Set
                Me("NSOn") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("LightSalmon")>  _
        Public Property OBack() As Global.System.Drawing.Color
            Get
                Return CType(Me("OBack"),Global.System.Drawing.Color)
            End Get
            Set
                Me("OBack") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property OFore() As Global.System.Drawing.Color
            Get
                Return CType(Me("OFore"),Global.System.Drawing.Color)
            End Get
            Set
                Me("OFore") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OFtpPassive() As Boolean
            Get
                Return CType(Me("OFtpPassive"),Boolean)
            End Get
            Set
                Me("OFtpPassive") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property OFtpPassword() As String
            Get
                Return CType(Me("OFtpPassword"),String)
            End Get
            Set
                Me("OFtpPassword") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("21")>  _
        Public Property OFtpPort() As Integer
            Get
                Return CType(Me("OFtpPort"),Integer)
            End Get
            Set
                Me("OFtpPort") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property OFtpUser() As String
            Get
                Return CType(Me("OFtpUser"),String)
            End Get
            Set
                Me("OFtpUser") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property OTHER() As Boolean
            Get
                Return CType(Me("OTHER"),Boolean)
            End Get
            Set
                Me("OTHER") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Other1() As String
            Get
                Return CType(Me("Other1"),String)
            End Get
            Set
                Me("Other1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Other2() As String
            Get
                Return CType(Me("Other2"),String)
            End Get
            Set
                Me("Other2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("None")>  _
        Public Property Parity() As Global.System.IO.Ports.Parity
            Get
                Return CType(Me("Parity"),Global.System.IO.Ports.Parity)
            End Get
            Set
                Me("Parity") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property PasswordOn() As Boolean
            Get
                Return CType(Me("PasswordOn"),Boolean)
            End Get
            Set
                Me("PasswordOn") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property PickListLoc() As Boolean
            Get
                Return CType(Me("PickListLoc"),Boolean)
            End Get
            Set
                Me("PickListLoc") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("COM1")>  _
        Public Property Port() As String
            Get
                Return CType(Me("Port"),String)
            End Get
            Set
                Me("Port") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property PrintNS() As Boolean
            Get
                Return CType(Me("PrintNS"),Boolean)
            End Get
            Set
                Me("PrintNS") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property QtyBarcode() As Boolean
            Get
                Return CType(Me("QtyBarcode"),Boolean)
            End Get
            Set
                Me("QtyBarcode") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property QtyPrefix() As String
            Get
                Return CType(Me("QtyPrefix"),String)
            End Get
            Set
                Me("QtyPrefix") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property QtySuffix() As String
            Get
                Return CType(Me("QtySuffix"),String)
            End Get
            Set
                Me("QtySuffix") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ReloadItems() As Boolean
            Get
                Return CType(Me("ReloadItems"),Boolean)
            End Get
            Set
                Me("ReloadItems") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ReloadUOM() As Boolean
            Get
                Return CType(Me("ReloadUOM"),Boolean)
            End Get
            Set
                Me("ReloadUOM") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RepShowCurrent() As Boolean
            Get
                Return CType(Me("RepShowCurrent"),Boolean)
            End Get
            Set
                Me("RepShowCurrent") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property S3CopyN() As Integer
            Get
                Return CType(Me("S3CopyN"),Integer)
            End Get
            Set
                Me("S3CopyN") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property S3Creds() As String
            Get
                Return CType(Me("S3Creds"),String)
            End Get
            Set
                Me("S3Creds") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property S3Enable() As Boolean
            Get
                Return CType(Me("S3Enable"),Boolean)
            End Get
            Set
                Me("S3Enable") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("15 minutes")>  _
        Public Property S3Interval() As String
            Get
                Return CType(Me("S3Interval"),String)
            End Get
            Set
                Me("S3Interval") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property S3Password() As String
            Get
                Return CType(Me("S3Password"),String)
            End Get
            Set
                Me("S3Password") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property S3Refresh() As Boolean
            Get
                Return CType(Me("S3Refresh"),Boolean)
            End Get
            Set
                Me("S3Refresh") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property S3UpdateVer() As Long
            Get
                Return CType(Me("S3UpdateVer"),Long)
            End Get
            Set
                Me("S3UpdateVer") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property SaveFreq() As Byte
            Get
                Return CType(Me("SaveFreq"),Byte)
            End Get
            Set
                Me("SaveFreq") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property SavePeriod() As Integer
            Get
                Return CType(Me("SavePeriod"),Integer)
            End Get
            Set
                Me("SavePeriod") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("30")>  _
        Public Property SaveRep() As Byte
            Get
                Return CType(Me("SaveRep"),Byte)
            End Get
            Set
                Me("SaveRep") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ScSerial() As Boolean
            Get
                Return CType(Me("ScSerial"),Boolean)
            End Get
            Set
                Me("ScSerial") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SER() As Boolean
            Get
                Return CType(Me("SER"),Boolean)
            End Get
            Set
                Me("SER") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Serial #")>  _
        Public Property SerialPrefix() As String
            Get
                Return CType(Me("SerialPrefix"),String)
            End Get
            Set
                Me("SerialPrefix") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property ShipDateSrc() As Short
            Get
                Return CType(Me("ShipDateSrc"),Short)
            End Get
            Set
                Me("ShipDateSrc") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ShipVia() As Boolean
            Get
                Return CType(Me("ShipVia"),Boolean)
            End Get
            Set
                Me("ShipVia") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ShowCheckOut() As Boolean
            Get
                Return CType(Me("ShowCheckOut"),Boolean)
            End Get
            Set
                Me("ShowCheckOut") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ShowClosed() As Boolean
            Get
                Return CType(Me("ShowClosed"),Boolean)
            End Get
            Set
                Me("ShowClosed") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ShowFilled() As Boolean
            Get
                Return CType(Me("ShowFilled"),Boolean)
            End Get
            Set
                Me("ShowFilled") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ShowFilterShipDate() As Boolean
            Get
                Return CType(Me("ShowFilterShipDate"),Boolean)
            End Get
            Set
                Me("ShowFilterShipDate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ShowOpen() As Boolean
            Get
                Return CType(Me("ShowOpen"),Boolean)
            End Get
            Set
                Me("ShowOpen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ShowOver() As Boolean
            Get
                Return CType(Me("ShowOver"),Boolean)
            End Get
            Set
                Me("ShowOver") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ShowShipDate() As Boolean
            Get
                Return CType(Me("ShowShipDate"),Boolean)
            End Get
            Set
                Me("ShowShipDate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ShowShort() As Boolean
            Get
                Return CType(Me("ShowShort"),Boolean)
            End Get
            Set
                Me("ShowShort") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SiteFilter() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("SiteFilter"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("SiteFilter") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SitesOn() As Boolean
            Get
                Return CType(Me("SitesOn"),Boolean)
            End Get
            Set
                Me("SitesOn") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SiteUnk() As Boolean
            Get
                Return CType(Me("SiteUnk"),Boolean)
            End Get
            Set
                Me("SiteUnk") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SLOnToDo() As Boolean
            Get
                Return CType(Me("SLOnToDo"),Boolean)
            End Get
            Set
                Me("SLOnToDo") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("One")>  _
        Public Property StopBits() As Global.System.IO.Ports.StopBits
            Get
                Return CType(Me("StopBits"),Global.System.IO.Ports.StopBits)
            End Get
            Set
                Me("StopBits") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property TabsGetTxn() As Integer
            Get
                Return CType(Me("TabsGetTxn"),Integer)
            End Get
            Set
                Me("TabsGetTxn") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property TBPrint() As Boolean
            Get
                Return CType(Me("TBPrint"),Boolean)
            End Get
            Set
                Me("TBPrint") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property TBPrintDir() As Boolean
            Get
                Return CType(Me("TBPrintDir"),Boolean)
            End Get
            Set
                Me("TBPrintDir") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ToDoOnError() As Boolean
            Get
                Return CType(Me("ToDoOnError"),Boolean)
            End Get
            Set
                Me("ToDoOnError") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property TranType() As Integer
            Get
                Return CType(Me("TranType"),Integer)
            End Get
            Set
                Me("TranType") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TxnAccount() As String
            Get
                Return CType(Me("TxnAccount"),String)
            End Get
            Set
                Me("TxnAccount") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SettingsSerializeAsAttribute(Global.System.Configuration.SettingsSerializeAs.Binary)>  _
        Public Property TxnAccounts() As Global.System.Collections.Specialized.StringDictionary
            Get
                Return CType(Me("TxnAccounts"),Global.System.Collections.Specialized.StringDictionary)
            End Get
            Set
                Me("TxnAccounts") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property TxnPer() As Byte
            Get
                Return CType(Me("TxnPer"),Byte)
            End Get
            Set
                Me("TxnPer") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property UpdateOn() As Boolean
            Get
                Return CType(Me("UpdateOn"),Boolean)
            End Get
            Set
                Me("UpdateOn") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property UpdateType() As Short
            Get
                Return CType(Me("UpdateType"),Short)
            End Get
            Set
                Me("UpdateType") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property UpgradeSettings() As Boolean
            Get
                Return CType(Me("UpgradeSettings"),Boolean)
            End Get
            Set
                Me("UpgradeSettings") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property UseBCodeFont() As Boolean
            Get
                Return CType(Me("UseBCodeFont"),Boolean)
            End Get
            Set
                Me("UseBCodeFont") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property UseLastFetch() As Boolean
            Get
                Return CType(Me("UseLastFetch"),Boolean)
            End Get
            Set
                Me("UseLastFetch") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property UserDspCnt() As Byte
            Get
                Return CType(Me("UserDspCnt"),Byte)
            End Get
            Set
                Me("UserDspCnt") = value
            End Set
        End Property
    End Class
End Namespace
