Option Compare Text

Namespace My.Resources
    
    '''<summary>
    '''Egy erősen típusos erőforrásosztály keresési karakterláncok stb. lokalizálására.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''Visszaadja a kód által használt ResourceManager példányt.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Pult.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''Minden erőforrás keresése ezen erősen típusos erőforrásosztály használatával
        '''ehhez az aktuális szálhoz: CurrentUICulture tulajdonságának beállítása.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property AN292() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AN292", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property AN435() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AN435", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property arrow_down_48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("arrow_down_48", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property arrow_left_48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("arrow_left_48", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property arrow_right_48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("arrow_right_48", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property arrow_up_48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("arrow_up_48", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property Áthelyez() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Áthelyez", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property átnevezés() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("átnevezés", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property átnevezés1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("átnevezés1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property Back() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Back", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property CDROM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CDROM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property Central_Unit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Central_Unit", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property COPY() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("COPY", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property CUT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CUT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property Forward() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Forward", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property Háttérszín() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Háttérszín", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property Head() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Head", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property Help() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Help", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property home_info() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("home_info", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property home_info1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("home_info1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property magyar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("magyar", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property mappa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mappa", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property molibali() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("molibali", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property Office44() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Office44", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property összes_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("összes_", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property PASTE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PASTE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property REDO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("REDO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property restart() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("restart", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property setup() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("setup", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property smile() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("smile", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property Sorrend_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Sorrend_", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property Tálcára() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tálcára", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property Törlés_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Törlés_", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Olyan (Bitmap) keresése, amilyet a jelenlegi szál kultúráját használva a System.Drawing.Bitmap típus. lokalizál.
        '''</summary>
        Friend ReadOnly Property undo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("undo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace

Namespace My
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "Automatikusan létrehozott My.Settings-tulajdonság mentési eseményének kezelése"
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End Region
        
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
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.Pult.My.MySettings
            Get
                Return Global.Pult.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
