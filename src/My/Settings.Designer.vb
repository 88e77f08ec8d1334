Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "10.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property pgmVisualStyles() As Boolean
            Get
                Return CType(Me("pgmVisualStyles"),Boolean)
            End Get
            Set
                Me("pgmVisualStyles") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property pgmAutoGenerateOutputFilename() As Boolean
            Get
                Return CType(Me("pgmAutoGenerateOutputFilename"),Boolean)
            End Get
            Set
                Me("pgmAutoGenerateOutputFilename") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property outUseReference() As Boolean
            Get
                Return CType(Me("outUseReference"),Boolean)
            End Get
            Set
                Me("outUseReference") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property outUseReferenceApprox() As Boolean
            Get
                Return CType(Me("outUseReferenceApprox"),Boolean)
            End Get
            Set
                Me("outUseReferenceApprox") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property outAltInU2() As Boolean
            Get
                Return CType(Me("outAltInU2"),Boolean)
            End Get
            Set
                Me("outAltInU2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property outAltInFeet() As Boolean
            Get
                Return CType(Me("outAltInFeet"),Boolean)
            End Get
            Set
                Me("outAltInFeet") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property outUseLogs() As Boolean
            Get
                Return CType(Me("outUseLogs"),Boolean)
            End Get
            Set
                Me("outUseLogs") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property outUseTypeIcon() As Boolean
            Get
                Return CType(Me("outUseTypeIcon"),Boolean)
            End Get
            Set
                Me("outUseTypeIcon") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property inTransNonPub() As Boolean
            Get
                Return CType(Me("inTransNonPub"),Boolean)
            End Get
            Set
                Me("inTransNonPub") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property inUseDatabaseDate() As Boolean
            Get
                Return CType(Me("inUseDatabaseDate"),Boolean)
            End Get
            Set
                Me("inUseDatabaseDate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Fil_RememberFound() As Boolean
            Get
                Return CType(Me("Fil_RememberFound"),Boolean)
            End Get
            Set
                Me("Fil_RememberFound") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("%%finddesc%%")>  _
        Public Property FilSht_ShortDesc() As String
            Get
                Return CType(Me("FilSht_ShortDesc"),String)
            End Get
            Set
                Me("FilSht_ShortDesc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("%%fullsheet%%")>  _
        Public Property FilLng_LongDesc() As String
            Get
                Return CType(Me("FilLng_LongDesc"),String)
            End Get
            Set
                Me("FilLng_LongDesc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FilFnd_Found() As String
            Get
                Return CType(Me("FilFnd_Found"),String)
            End Get
            Set
                Me("FilFnd_Found") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property pgmFigureTime() As Boolean
            Get
                Return CType(Me("pgmFigureTime"),Boolean)
            End Get
            Set
                Me("pgmFigureTime") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property outIgnFounds() As Boolean
            Get
                Return CType(Me("outIgnFounds"),Boolean)
            End Get
            Set
                Me("outIgnFounds") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property outIgnNotFounds() As Boolean
            Get
                Return CType(Me("outIgnNotFounds"),Boolean)
            End Get
            Set
                Me("outIgnNotFounds") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property outIgnDestroyed() As Boolean
            Get
                Return CType(Me("outIgnDestroyed"),Boolean)
            End Get
            Set
                Me("outIgnDestroyed") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property outIgnOther() As Boolean
            Get
                Return CType(Me("outIgnOther"),Boolean)
            End Get
            Set
                Me("outIgnOther") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-Unknown-")>  _
        Public Property pgmUnknownName() As String
            Get
                Return CType(Me("pgmUnknownName"),String)
            End Get
            Set
                Me("pgmUnknownName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property outCountyInCountry() As Boolean
            Get
                Return CType(Me("outCountyInCountry"),Boolean)
            End Get
            Set
                Me("outCountyInCountry") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property pgmNGSUserInitials() As String
            Get
                Return CType(Me("pgmNGSUserInitials"),String)
            End Get
            Set
                Me("pgmNGSUserInitials") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property pgmNGSInitials() As Boolean
            Get
                Return CType(Me("pgmNGSInitials"),Boolean)
            End Get
            Set
                Me("pgmNGSInitials") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property pgmGCUserName() As String
            Get
                Return CType(Me("pgmGCUserName"),String)
            End Get
            Set
                Me("pgmGCUserName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pgmGCUserID() As Integer
            Get
                Return CType(Me("pgmGCUserID"),Integer)
            End Get
            Set
                Me("pgmGCUserID") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property outURL() As String
            Get
                Return CType(Me("outURL"),String)
            End Get
            Set
                Me("outURL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property outURLId() As Integer
            Get
                Return CType(Me("outURLId"),Integer)
            End Get
            Set
                Me("outURLId") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.ngs.noaa.gov/cgi-bin/ds_mark.prl?PidBox=%%pid%%")>  _
        Public ReadOnly Property pgmURL_NGS() As String
            Get
                Return CType(Me("pgmURL_NGS"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.geocaching.com/mark/details.aspx?PID=%%pid%%")>  _
        Public ReadOnly Property pgmURL_GC() As String
            Get
                Return CType(Me("pgmURL_GC"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property outUpdateRefFromMain() As Boolean
            Get
                Return CType(Me("outUpdateRefFromMain"),Boolean)
            End Get
            Set
                Me("outUpdateRefFromMain") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property filRememberDesc() As Boolean
            Get
                Return CType(Me("filRememberDesc"),Boolean)
            End Get
            Set
                Me("filRememberDesc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FilSht_HasHTML() As Boolean
            Get
                Return CType(Me("FilSht_HasHTML"),Boolean)
            End Get
            Set
                Me("FilSht_HasHTML") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FilLng_HasHTML() As Boolean
            Get
                Return CType(Me("FilLng_HasHTML"),Boolean)
            End Get
            Set
                Me("FilLng_HasHTML") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property outLogDestroyed() As Boolean
            Get
                Return CType(Me("outLogDestroyed"),Boolean)
            End Get
            Set
                Me("outLogDestroyed") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property inMarkFTF() As Boolean
            Get
                Return CType(Me("inMarkFTF"),Boolean)
            End Get
            Set
                Me("inMarkFTF") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property outUseGSAKURI() As Boolean
            Get
                Return CType(Me("outUseGSAKURI"),Boolean)
            End Get
            Set
                Me("outUseGSAKURI") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property filConvCRLFBr() As Boolean
            Get
                Return CType(Me("filConvCRLFBr"),Boolean)
            End Get
            Set
                Me("filConvCRLFBr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property outDesMarkFound() As Boolean
            Get
                Return CType(Me("outDesMarkFound"),Boolean)
            End Get
            Set
                Me("outDesMarkFound") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property outMarkCorrected() As Boolean
            Get
                Return CType(Me("outMarkCorrected"),Boolean)
            End Get
            Set
                Me("outMarkCorrected") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property outUpdateCoords() As Boolean
            Get
                Return CType(Me("outUpdateCoords"),Boolean)
            End Get
            Set
                Me("outUpdateCoords") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property outUseOldAssignment() As Boolean
            Get
                Return CType(Me("outUseOldAssignment"),Boolean)
            End Get
            Set
                Me("outUseOldAssignment") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.NGSGPX.My.MySettings
            Get
                Return Global.NGSGPX.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
