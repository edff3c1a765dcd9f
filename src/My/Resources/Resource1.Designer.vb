Option Compare Text
Option Strict On
Option Explicit On


Namespace My.Resources
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Class Resource1
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        Friend Sub New()
            MyBase.New()
        End Sub
        
        '<summary>
        '  Returns the cached ResourceManager instance used by this class.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Pult.Resource1", GetType(Resource1).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '<summary>
        '  Overrides the current thread's CurrentUICulture property for all
        '  resource lookups using this strongly typed resource class.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property
        
        Friend Shared ReadOnly Property _Exit() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_Exit", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Áthelyez() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Áthelyez", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property átnevezés() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("átnevezés", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Automatikus_frissítések() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Automatikus_frissítések", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Back() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Back", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Beállítások() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Beállítások", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Biztonsági_központ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Biztonsági_központ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Bluetooth_eszközök() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bluetooth_eszközök", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CDROM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CDROM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CDROM_NOCD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CDROM_NOCD", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CDROM1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CDROM1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Central_Unit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Central_Unit", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property connected() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("connected", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Data() As String
            Get
                Return ResourceManager.GetString("Data", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Dátum_idő_beállítása() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Dátum_idő_beállítása", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property disconnected() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("disconnected", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Dokumentumok() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Dokumentumok", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DVD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DVD", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Egér_tulajdonságai() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Egér_tulajdonságai", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Energiagazdálkodás() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Energiagazdálkodás", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Felhasználói_fiókok() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Felhasználói_fiókok", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Fixed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Fixed", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Fixed_Win() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Fixed_Win", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Fixed_Win_E() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Fixed_Win_E", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Forward() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Forward", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Hálózat_beállítása() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Hálózat_beállítása", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Hálózati_kapcsolatok() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Hálózati_kapcsolatok", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Hangok_és_audio_eszközök() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Hangok_és_audio_eszközök", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Hardver_hozzáadása_varázsló() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Hardver_hozzáadása_varázsló", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Háttérszín() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Háttérszín", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property home_info() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("home_info", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property home_info1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("home_info1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Infravörös_eszközök() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Infravörös_eszközök", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Internet_beállítások() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Internet_beállítások", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Játékvezérlők() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Játékvezérlők", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Jegyzettömb() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Jegyzettömb", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Képek() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Képek", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Kisegítő_lehetőségek() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kisegítő_lehetőségek", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property logo_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logo_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property magyar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("magyar", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Megjelenítés_tulajdonságai() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Megjelenítés_tulajdonságai", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property renbevan() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("renbevan", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Network() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Network", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Network_no() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Network_no", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property összes() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("összes", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property összes_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("összes_", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Paint() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Paint", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Parancssor() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Parancssor", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Programok_mappa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Programok_mappa", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Programok_telepíése_és_törlése() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Programok_telepíése_és_törlése", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property RAMDISK() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RAMDISK", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Removable() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Removable", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Removable_USB() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Removable_USB", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Rendszer_tulajdonságok() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Rendszer_tulajdonságok", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Sorrend() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Sorrend", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Sorrend_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Sorrend_", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property System_mappa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("System_mappa", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Számológép() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Számológép", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Tálcára() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tálcára", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Telefon_és_Modem_beállítása() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Telefon_és_Modem_beállítása", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Temp_mappa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Temp_mappa", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Területi_és_nyelvi_beállítások() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Területi_és_nyelvi_beállítások", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Törlés() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Törlés", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Törlés_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Törlés_", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Tűzfal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tűzfal", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Unknown() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Unknown", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Windows_mappa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Windows_mappa", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Wordpad() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Wordpad", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Class
End Namespace
