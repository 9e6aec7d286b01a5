Option Strict On
Option Explicit On

Namespace My

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "8.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)
        
#Region "Funktion zum automatischen Speichern von My.Settings"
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
         Global.System.Configuration.DefaultSettingValueAttribute("50")>  _
        Public Property numPaketgröße() As Byte
            Get
                Return CType(Me("numPaketgröße"),Byte)
            End Get
            Set
                Me("numPaketgröße") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property cmbNicht_gewusst() As Byte
            Get
                Return CType(Me("cmbNicht_gewusst"),Byte)
            End Get
            Set
                Me("cmbNicht_gewusst") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property cmbFalsche_Vokabel() As Byte
            Get
                Return CType(Me("cmbFalsche_Vokabel"),Byte)
            End Get
            Set
                Me("cmbFalsche_Vokabel") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property cmb56() As Byte
            Get
                Return CType(Me("cmb56"),Byte)
            End Get
            Set
                Me("cmb56") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property cmb45() As Byte
            Get
                Return CType(Me("cmb45"),Byte)
            End Get
            Set
                Me("cmb45") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property cmb34() As Byte
            Get
                Return CType(Me("cmb34"),Byte)
            End Get
            Set
                Me("cmb34") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property cmb23() As Byte
            Get
                Return CType(Me("cmb23"),Byte)
            End Get
            Set
                Me("cmb23") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property cmb12() As Byte
            Get
                Return CType(Me("cmb12"),Byte)
            End Get
            Set
                Me("cmb12") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property cmb01() As Byte
            Get
                Return CType(Me("cmb01"),Byte)
            End Get
            Set
                Me("cmb01") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("7")>  _
        Public Property Abstand34() As UInt16
            Get
                Return CType(Me("Abstand34"),UInt16)
            End Get
            Set
                Me("Abstand34") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Abstand45() As UInt16
            Get
                Return CType(Me("Abstand45"),UInt16)
            End Get
            Set
                Me("Abstand45") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("6")>  _
        Public Property Abstand56() As UInt16
            Get
                Return CType(Me("Abstand56"),UInt16)
            End Get
            Set
                Me("Abstand56") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("30")>  _
        Public Property Abstand01() As UInt16
            Get
                Return CType(Me("Abstand01"),UInt16)
            End Get
            Set
                Me("Abstand01") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property Abstand12() As UInt16
            Get
                Return CType(Me("Abstand12"),UInt16)
            End Get
            Set
                Me("Abstand12") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Abstand23() As UInt16
            Get
                Return CType(Me("Abstand23"),UInt16)
            End Get
            Set
                Me("Abstand23") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property cbStartmodus() As Boolean
            Get
                Return CType(Me("cbStartmodus"),Boolean)
            End Get
            Set
                Me("cbStartmodus") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property numErinnerungsverspätung() As Byte
            Get
                Return CType(Me("numErinnerungsverspätung"),Byte)
            End Get
            Set
                Me("numErinnerungsverspätung") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("15")>  _
        Public Property ConnectTimeout() As Byte
            Get
                Return CType(Me("ConnectTimeout"),Byte)
            End Get
            Set
                Me("ConnectTimeout") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Startverzögerung() As Byte
            Get
                Return CType(Me("Startverzögerung"),Byte)
            End Get
            Set
                Me("Startverzögerung") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Datenbankpfad() As String
            Get
                Return CType(Me("Datenbankpfad"),String)
            End Get
            Set
                Me("Datenbankpfad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Datenbankdatei() As Boolean
            Get
                Return CType(Me("Datenbankdatei"),Boolean)
            End Get
            Set
                Me("Datenbankdatei") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Strg + Shift + O")>  _
        Public Property Vokabelliste_öffnen() As String
            Get
                Return CType(Me("Vokabelliste_öffnen"),String)
            End Get
            Set
                Me("Vokabelliste_öffnen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Strg + Shift + E")>  _
        Public Property Einstellungen_öffnen() As String
            Get
                Return CType(Me("Einstellungen_öffnen"),String)
            End Get
            Set
                Me("Einstellungen_öffnen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Strg + Shift + V")>  _
        Public Property Vokabeln_einlesen() As String
            Get
                Return CType(Me("Vokabeln_einlesen"),String)
            End Get
            Set
                Me("Vokabeln_einlesen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Strg + Shift + P")>  _
        Public Property Eingabe_prüfen() As String
            Get
                Return CType(Me("Eingabe_prüfen"),String)
            End Get
            Set
                Me("Eingabe_prüfen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Strg + Shift + A")>  _
        Public Property Abfrage_abbrechen() As String
            Get
                Return CType(Me("Abfrage_abbrechen"),String)
            End Get
            Set
                Me("Abfrage_abbrechen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Strg + Shift + F")>  _
        Public Property erste_Zeile() As String
            Get
                Return CType(Me("erste_Zeile"),String)
            End Get
            Set
                Me("erste_Zeile") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Strg + Shift + C")>  _
        Public Property Deutsch_Englisch() As String
            Get
                Return CType(Me("Deutsch_Englisch"),String)
            End Get
            Set
                Me("Deutsch_Englisch") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("LWin + Q")>  _
        Public Property Programm_beenden() As String
            Get
                Return CType(Me("Programm_beenden"),String)
            End Get
            Set
                Me("Programm_beenden") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property cbSounds_abspielen() As Boolean
            Get
                Return CType(Me("cbSounds_abspielen"),Boolean)
            End Get
            Set
                Me("cbSounds_abspielen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property cbDynPaketgröße() As Boolean
            Get
                Return CType(Me("cbDynPaketgröße"),Boolean)
            End Get
            Set
                Me("cbDynPaketgröße") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property cbErneut_erinnern() As Boolean
            Get
                Return CType(Me("cbErneut_erinnern"),Boolean)
            End Get
            Set
                Me("cbErneut_erinnern") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("50")>  _
        Public Property Search_Opacity() As Byte
            Get
                Return CType(Me("Search_Opacity"),Byte)
            End Get
            Set
                Me("Search_Opacity") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Erinnerung Ein")>  _
        Public Property tsmiErinnerung() As String
            Get
                Return CType(Me("tsmiErinnerung"),String)
            End Get
            Set
                Me("tsmiErinnerung") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property numVerbindungsversuche() As Byte
            Get
                Return CType(Me("numVerbindungsversuche"),Byte)
            End Get
            Set
                Me("numVerbindungsversuche") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.Englisch_Vokabel_Lernprogramm.My.MySettings
            Get
                Return Global.Englisch_Vokabel_Lernprogramm.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
