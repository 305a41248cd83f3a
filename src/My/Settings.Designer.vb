Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property ComPreset() As Integer
            Get
                Return CType(Me("ComPreset"),Integer)
            End Get
            Set
                Me("ComPreset") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property SpeedPreset() As Integer
            Get
                Return CType(Me("SpeedPreset"),Integer)
            End Get
            Set
                Me("SpeedPreset") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property HandShake_preset() As Boolean
            Get
                Return CType(Me("HandShake_preset"),Boolean)
            End Get
            Set
                Me("HandShake_preset") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RTS_preset() As Boolean
            Get
                Return CType(Me("RTS_preset"),Boolean)
            End Get
            Set
                Me("RTS_preset") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DTR_preset() As Boolean
            Get
                Return CType(Me("DTR_preset"),Boolean)
            End Get
            Set
                Me("DTR_preset") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("FT 2000")>  _
        Public Property Rtx_preset() As String
            Get
                Return CType(Me("Rtx_preset"),String)
            End Get
            Set
                Me("Rtx_preset") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,100,1500,3200,3,10,8,6,5,4,122,90,5,200,1500,3200,3,10,8,6,5,4,XX1AAA PR-40")>  _
        Public Property Mem01() As String
            Get
                Return CType(Me("Mem01"),String)
            End Get
            Set
                Me("Mem01") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,100,1500,3000,2,4,3,10,7,5,122,90,5,100,1500,3000,2,4,3,10,7,5,XX2BBB PR-780")>  _
        Public Property Mem02() As String
            Get
                Return CType(Me("Mem02"),String)
            End Get
            Set
                Me("Mem02") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,100,800,2100,-10,-3,8,2,3,1,122,90,3,100,800,2100,-10,-3,8,2,3,1,YAESU Studio Mic")>  _
        Public Property Mem03() As String
            Get
                Return CType(Me("Mem03"),String)
            End Get
            Set
                Me("Mem03") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,100,1000,3200,6,-5,10,3,5,1,122,90,5,100,1000,3200,6,-5,10,3,5,1,XX3CCC MD-100")>  _
        Public Property Mem04() As String
            Get
                Return CType(Me("Mem04"),String)
            End Get
            Set
                Me("Mem04") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,200,900,2100,-3,-3,6,3,3,3,122,90,2,200,900,2100,-3,-3,6,3,3,3,XX4DDD Yaesu MD-100 (" & _ 
            "1)")>  _
        Public Property Mem05() As String
            Get
                Return CType(Me("Mem05"),String)
            End Get
            Set
                Me("Mem05") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,200,1500,2400,5,8,8,3,2,2,122,90,2,200,1500,2400,5,8,8,3,2,2,XX4DDD Yaesu MD-100 (" & _ 
            "2)")>  _
        Public Property Mem06() As String
            Get
                Return CType(Me("Mem06"),String)
            End Get
            Set
                Me("Mem06") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,100,1200,2600,6,-5,8,3,5,2,122,90,2,100,1200,2600,6,-5,8,3,5,2,XX4DDD Yaesu MD-100 (" & _ 
            "3)")>  _
        Public Property Mem07() As String
            Get
                Return CType(Me("Mem07"),String)
            End Get
            Set
                Me("Mem07") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,200,1200,2100,3,-3,3,3,3,3,122,90,2,200,1200,2100,3,-3,3,3,3,3,XX4DDD Yaesu MD-100 (" & _ 
            "4)")>  _
        Public Property Mem08() As String
            Get
                Return CType(Me("Mem08"),String)
            End Get
            Set
                Me("Mem08") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,200,900,2100,-3,-3,3,3,3,3,122,90,2,200,900,2100,-3,-3,3,3,3,3,XX4DDD Yaesu MD-100 (" & _ 
            "5)")>  _
        Public Property Mem09() As String
            Get
                Return CType(Me("Mem09"),String)
            End Get
            Set
                Me("Mem09") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,200,1500,2400,3,6,6,3,3,3,122,90,2,200,1500,2400,3,6,6,3,3,3,XX4DDD Yaesu MD-100 (" & _ 
            "6)")>  _
        Public Property Mem10() As String
            Get
                Return CType(Me("Mem10"),String)
            End Get
            Set
                Me("Mem10") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,400,1200,2600,-10,-3,-7,1,5,5,122,90,1,400,1200,2600,-10,-3,-7,1,5,5,XX5EEE MH-31B")>  _
        Public Property Mem11() As String
            Get
                Return CType(Me("Mem11"),String)
            End Get
            Set
                Me("Mem11") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,100,1500,3200,-10,10,10,10,10,10,122,90,5,100,1500,3200,-10,10,10,10,10,10,XX6FFF MH-3"& _ 
            "1")>  _
        Public Property Mem12() As String
            Get
                Return CType(Me("Mem12"),String)
            End Get
            Set
                Me("Mem12") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,200,1500,2500,-6,5,5,8,8,5,122,90,2,200,1500,2500,-6,5,5,8,8,5,XX4DDD Heil Sound GM-4"& _ 
            " (1)")>  _
        Public Property Mem13() As String
            Get
                Return CType(Me("Mem13"),String)
            End Get
            Set
                Me("Mem13") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,700,1300,2500,3,3,6,5,3,8,122,90,2,700,1300,2500,3,3,6,5,3,8,XX4DDD Heil Sound GM-4"& _ 
            " (2)")>  _
        Public Property Mem14() As String
            Get
                Return CType(Me("Mem14"),String)
            End Get
            Set
                Me("Mem14") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,200,800,2200,-8,-3,6,3,3,6,122,90,2,200,800,2200,-8,-3,6,3,3,6,XX4DDD Heil Sound GM-4"& _ 
            " (3)")>  _
        Public Property Mem15() As String
            Get
                Return CType(Me("Mem15"),String)
            End Get
            Set
                Me("Mem15") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,200,900,2100,-6,-6,6,3,3,3,122,90,2,200,900,2100,-6,-6,6,3,3,3,XX4DDD Heil Sound GM-4"& _ 
            " (4)")>  _
        Public Property Mem16() As String
            Get
                Return CType(Me("Mem16"),String)
            End Get
            Set
                Me("Mem16") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,200,1500,2800,6,5,5,8,10,7,122,90,5,200,1500,2800,6,5,5,8,10,7,XX7GGG GM-5")>  _
        Public Property Mem17() As String
            Get
                Return CType(Me("Mem17"),String)
            End Get
            Set
                Me("Mem17") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,300,800,2500,3,-6,-7,3,2,1,122,90,2,300,800,2500,3,-6,-7,3,2,1,XX8HHH HC-5")>  _
        Public Property Mem18() As String
            Get
                Return CType(Me("Mem18"),String)
            End Get
            Set
                Me("Mem18") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,100,1200,3200,10,-3,10,6,5,3,122,90,0,100,1200,3200,10,-3,10,6,5,3,GEN Yaesu MD-200"& _ 
            "")>  _
        Public Property Mem19() As String
            Get
                Return CType(Me("Mem19"),String)
            End Get
            Set
                Me("Mem19") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,100,1500,2100,5,5,5,5,1,1,122,90,3,100,1500,2100,5,5,5,5,1,1,AUDIOTECHNICA ATR-30")>  _
        Public Property Mem20() As String
            Get
                Return CType(Me("Mem20"),String)
            End Get
            Set
                Me("Mem20") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,0,0,0,0,0,0,5,5,5,63,63,0,0,0,0,0,0,0,5,5,5,free 21")>  _
        Public Property Mem21() As String
            Get
                Return CType(Me("Mem21"),String)
            End Get
            Set
                Me("Mem21") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,0,0,0,0,0,0,5,5,5,63,63,0,0,0,0,0,0,0,5,5,5,free 22")>  _
        Public Property Mem22() As String
            Get
                Return CType(Me("Mem22"),String)
            End Get
            Set
                Me("Mem22") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,0,0,0,0,0,0,5,5,5,63,63,0,0,0,0,0,0,0,5,5,5,free 23")>  _
        Public Property Mem23() As String
            Get
                Return CType(Me("Mem23"),String)
            End Get
            Set
                Me("Mem23") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,0,0,0,0,0,0,5,5,5,63,63,0,0,0,0,0,0,0,5,5,5,free 24")>  _
        Public Property Mem24() As String
            Get
                Return CType(Me("Mem24"),String)
            End Get
            Set
                Me("Mem24") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,0,0,0,0,0,0,5,5,5,63,63,0,0,0,0,0,0,0,5,5,5,free 25")>  _
        Public Property Mem25() As String
            Get
                Return CType(Me("Mem25"),String)
            End Get
            Set
                Me("Mem25") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,0,0,0,0,0,0,5,5,5,63,63,0,0,0,0,0,0,0,5,5,5,free 26")>  _
        Public Property Mem26() As String
            Get
                Return CType(Me("Mem26"),String)
            End Get
            Set
                Me("Mem26") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,0,0,0,0,0,0,5,5,5,63,63,0,0,0,0,0,0,0,5,5,5,free 27")>  _
        Public Property Mem27() As String
            Get
                Return CType(Me("Mem27"),String)
            End Get
            Set
                Me("Mem27") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,0,0,0,0,0,0,5,5,5,63,63,0,0,0,0,0,0,0,5,5,5,free 28")>  _
        Public Property Mem28() As String
            Get
                Return CType(Me("Mem28"),String)
            End Get
            Set
                Me("Mem28") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,0,0,0,0,0,0,5,5,5,63,63,0,0,0,0,0,0,0,5,5,5,free 29")>  _
        Public Property Mem29() As String
            Get
                Return CType(Me("Mem29"),String)
            End Get
            Set
                Me("Mem29") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,0,0,0,0,0,0,5,5,5,63,63,0,0,0,0,0,0,0,5,5,5,free 30")>  _
        Public Property Mem30() As String
            Get
                Return CType(Me("Mem30"),String)
            End Get
            Set
                Me("Mem30") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,0,0,0,0,0,0,5,5,5,63,63,0,0,0,0,0,0,0,5,5,5,free 31")>  _
        Public Property Mem31() As String
            Get
                Return CType(Me("Mem31"),String)
            End Get
            Set
                Me("Mem31") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,0,0,0,0,0,0,5,5,5,63,63,0,0,0,0,0,0,0,5,5,5,free 32")>  _
        Public Property Mem32() As String
            Get
                Return CType(Me("Mem32"),String)
            End Get
            Set
                Me("Mem32") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,0,0,0,0,0,0,5,5,5,63,63,0,0,0,0,0,0,0,5,5,5,free 33")>  _
        Public Property Mem33() As String
            Get
                Return CType(Me("Mem33"),String)
            End Get
            Set
                Me("Mem33") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,0,0,0,0,0,0,5,5,5,63,63,0,0,0,0,0,0,0,5,5,5,free 34")>  _
        Public Property Mem34() As String
            Get
                Return CType(Me("Mem34"),String)
            End Get
            Set
                Me("Mem34") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,0,0,0,0,0,0,5,5,5,63,63,0,0,0,0,0,0,0,5,5,5,free 35")>  _
        Public Property Mem35() As String
            Get
                Return CType(Me("Mem35"),String)
            End Get
            Set
                Me("Mem35") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,0,0,0,0,0,0,5,5,5,63,63,0,0,0,0,0,0,0,5,5,5,free 36")>  _
        Public Property Mem36() As String
            Get
                Return CType(Me("Mem36"),String)
            End Get
            Set
                Me("Mem36") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,0,0,0,0,0,0,5,5,5,63,63,0,0,0,0,0,0,0,5,5,5,free 37")>  _
        Public Property Mem37() As String
            Get
                Return CType(Me("Mem37"),String)
            End Get
            Set
                Me("Mem37") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,0,0,0,0,0,0,5,5,5,63,63,0,0,0,0,0,0,0,5,5,5,free 38")>  _
        Public Property Mem38() As String
            Get
                Return CType(Me("Mem38"),String)
            End Get
            Set
                Me("Mem38") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,0,0,0,0,0,0,5,5,5,63,63,0,0,0,0,0,0,0,5,5,5,free 39")>  _
        Public Property Mem39() As String
            Get
                Return CType(Me("Mem39"),String)
            End Get
            Set
                Me("Mem39") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1,0,0,0,0,0,0,5,5,5,63,63,0,0,0,0,0,0,0,5,5,5,free 40")>  _
        Public Property Mem40() As String
            Get
                Return CType(Me("Mem40"),String)
            End Get
            Set
                Me("Mem40") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property VfoDisplay() As Boolean
            Get
                Return CType(Me("VfoDisplay"),Boolean)
            End Get
            Set
                Me("VfoDisplay") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("CQ CQ CQ DE I1XXX I1XXX I1XXX~QRZ QRZ DE I1XXX I1XXX AR K~BK I1XXX I1XXX 5NN 5NN TU~BK I"& _ 
            "1XXX I1XXX 5NN 5NN PSE QSL ?~QSL TU DE I1XXX QRZ ? K")>  _
        Public Property Cw01() As String
            Get
                Return CType(Me("Cw01"),String)
            End Get
            Set
                Me("Cw01") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("QSL TU~MY RIG YAESU FT 2000~PWR 100W MY ANT 2 EL QUAD~I1XXX I1XXX I1XXX~TNX QSO HPE CU"& _ 
            "L 73 GE SK")>  _
        Public Property Cw02() As String
            Get
                Return CType(Me("Cw02"),String)
            End Get
            Set
                Me("Cw02") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("CQ TEST DE I1XXX~AGN~DE I1XXX 599 #~NUM ?~TU DE I1XXX")>  _
        Public Property Cw03() As String
            Get
                Return CType(Me("Cw03"),String)
            End Get
            Set
                Me("Cw03") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("UP TO 50 CHARACTERS IN EACH ROW NO MORE DE I1XXX K~KEYER EXAMPLE~THE QUICK BROWN FOX JU"& _ 
            "MPS OVER THE LAZY DOG BACK~0123456789~VVVV")>  _
        Public Property Cw04() As String
            Get
                Return CType(Me("Cw04"),String)
            End Get
            Set
                Me("Cw04") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("E1~E2~E3~E4~E5")>  _
        Public Property Cw05() As String
            Get
                Return CType(Me("Cw05"),String)
            End Get
            Set
                Me("Cw05") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("16,16,9,8,5")>  _
        Public Property Contour1() As String
            Get
                Return CType(Me("Contour1"),String)
            End Get
            Set
                Me("Contour1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("31,16,11,8,8")>  _
        Public Property Contour2() As String
            Get
                Return CType(Me("Contour2"),String)
            End Get
            Set
                Me("Contour2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("8,11,11,8,9")>  _
        Public Property Contour3() As String
            Get
                Return CType(Me("Contour3"),String)
            End Get
            Set
                Me("Contour3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("20,20,4,16,4")>  _
        Public Property Contour4() As String
            Get
                Return CType(Me("Contour4"),String)
            End Get
            Set
                Me("Contour4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Snapshot() As String
            Get
                Return CType(Me("Snapshot"),String)
            End Get
            Set
                Me("Snapshot") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.AlsaRia.My.MySettings
            Get
                Return Global.AlsaRia.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
