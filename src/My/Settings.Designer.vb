Option Strict On
Option Explicit On


Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "Funzionalità di salvataggio automatico My.Settings"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            ' Mono writes a setting never assigned as an empty value (a Color then reads back Empty): assign each first.
            For Each Valore As Global.System.Configuration.SettingsPropertyValue In My.Settings.PropertyValues
                Valore.PropertyValue = Valore.PropertyValue
            Next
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
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SuoniRinforzo() As Boolean
            Get
                Return CType(Me("SuoniRinforzo"),Boolean)
            End Get
            Set
                Me("SuoniRinforzo") = value
            End Set
        End Property

		<Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Verdana, 36pt")>  _
        Public Property QualeCarattereTesto() As Global.System.Drawing.Font
            Get
                Return CType(Me("QualeCarattereTesto"),Global.System.Drawing.Font)
            End Get
            Set
                Me("QualeCarattereTesto") = value
            End Set
        End Property

		<Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Blue")>  _
        Public Property QualeColoreTesto1() As Global.System.Drawing.Color
            Get
                Return CType(Me("QualeColoreTesto1"),Global.System.Drawing.Color)
            End Get
            Set
                Me("QualeColoreTesto1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property QualeColoreTesto2() As Global.System.Drawing.Color
            Get
                Return CType(Me("QualeColoreTesto2"),Global.System.Drawing.Color)
            End Get
            Set
                Me("QualeColoreTesto2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
        Public Property QualeColoreSfondoTesto() As Global.System.Drawing.Color
            Get
                Return CType(Me("QualeColoreSfondoTesto"),Global.System.Drawing.Color)
            End Get
            Set
                Me("QualeColoreSfondoTesto") = value
            End Set
        End Property

		<Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("LightSteelBlue")>  _
        Public Property QualeColoreSfondo() As Global.System.Drawing.Color
            Get
                Return CType(Me("QualeColoreSfondo"),Global.System.Drawing.Color)
            End Get
            Set
                Me("QualeColoreSfondo") = value
            End Set
        End Property


		<Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Silver")>  _
        Public Property ColorePulsante() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorePulsante"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorePulsante") = value
            End Set
        End Property

		<Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("15")>  _
        Public Property VelocitaPresentazioneParola() As Integer
            Get
                Return CType(Me("VelocitaPresentazioneParola"),Integer)
            End Get
            Set
                Me("VelocitaPresentazioneParola") = value
            End Set
        End Property


        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property CambioLivello() As Boolean
            Get
                Return CType(Me("CambioLivello"),Boolean)
            End Get
            Set
                Me("CambioLivello") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("6")>  _
        Public Property AumentaOgniQuanteLivello() As Integer
            Get
                Return CType(Me("AumentaOgniQuanteLivello"),Integer)
            End Get
            Set
                Me("AumentaOgniQuanteLivello") = value
            End Set
        End Property
 
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("6")>  _
        Public Property DiminuisciOgniQuanteLivello() As Integer
            Get
                Return CType(Me("DiminuisciOgniQuanteLivello"),Integer)
            End Get
            Set
                Me("DiminuisciOgniQuanteLivello") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("4")>  _
        Public Property LivelloScelto() As Long
            Get
                Return CType(Me("LivelloScelto"),Long)
            End Get
            Set
                Me("LivelloScelto") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property OrdineCasuale() As Boolean
            Get
                Return CType(Me("OrdineCasuale"),Boolean)
            End Get
            Set
                Me("OrdineCasuale") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property UsaPuntatoreGrande() As Boolean
            Get
                Return CType(Me("UsaPuntatoreGrande"),Boolean)
            End Get
            Set
                Me("UsaPuntatoreGrande") = value
            End Set
        End Property

		<Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property UsaMaiuscolo() As Boolean
            Get
                Return CType(Me("UsaMaiuscolo"),Boolean)
            End Get
            Set
                Me("UsaMaiuscolo") = value
            End Set
        End Property


        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CorrispondenzaMM() As Boolean
            Get
                Return CType(Me("CorrispondenzaMM"),Boolean)
            End Get
            Set
                Me("CorrispondenzaMM") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property UsaCorsivo() As Boolean
            Get
                Return CType(Me("UsaCorsivo"),Boolean)
            End Get
            Set
                Me("UsaCorsivo") = value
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
        Friend ReadOnly Property Settings() As Global.LetturaRapida.My.MySettings
            Get
                Return Global.LetturaRapida.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
