Namespace My.Resources

'''<summary>
'''  ローカライズされた文字列などを検索するための、厳密に型指定されたリソース クラスです。
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
Friend Module Resources

    Private resourceMan As Global.System.Resources.ResourceManager

    Private resourceCulture As Global.System.Globalization.CultureInfo

    '''<summary>
    '''  このクラスで使用されているキャッシュされた ResourceManager インスタンスを返します。
    '''</summary>
    Friend Function GetResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(resourceMan, Nothing) Then
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("SpecialController.Resources", GetType(Resources).Assembly)
            resourceMan = temp
        End If
        Return resourceMan
    End Function

    '''<summary>
    '''  厳密に型指定されたこのリソース クラスを使用して、すべての検索リソースに対し、
    '''  現在のスレッドの CurrentUICulture プロパティをオーバーライドします。
    '''</summary>
    Friend Function GetResourceCulture() As Global.System.Globalization.CultureInfo
        Return resourceCulture
    End Function

    Friend Sub SetResourceCulture(value As Global.System.Globalization.CultureInfo)
        resourceCulture = value
    End Sub

    '''<summary>
    '''  system.ico に型 System.Drawing.Icon の ローカライズされたリソースが検索されます。
    '''</summary>
    Friend Function GetAppIcon() As System.Drawing.Icon
        Dim obj As Object = GetResourceManager().GetObject("system", resourceCulture)
        Return CType(obj,System.Drawing.Icon)
    End Function

    '''<summary>
    '''  m015_z127_Accessories__three.jpg に型 System.Drawing.Bitmap の ローカライズされたリソースが検索されます。
    '''</summary>
    Friend Function GetBitmap01() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("m015_z127_Accessories__three", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  m015_z19_compact-mp3-player_black.jpg に型 System.Drawing.Bitmap の ローカライズされたリソースが検索されます。
    '''</summary>
    Friend Function GetBitmap02() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("m015_z19_compact-mp3-player_black", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  m015_z21_valve-amplifier_low.jpg に型 System.Drawing.Bitmap の ローカライズされたリソースが検索されます。
    '''</summary>
    Friend Function GetBitmap03() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("m015_z21_valve-amplifier_low", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  m015_z268_microsoft_zune_V1.jpg に型 System.Drawing.Bitmap の ローカライズされたリソースが検索されます。
    '''</summary>
    Friend Function GetBitmap04() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("m015_z268_microsoft_zune_V1", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  m015_z294_moto_razor_v3.jpg に型 System.Drawing.Bitmap の ローカライズされたリソースが検索されます。
    '''</summary>
    Friend Function GetBitmap05() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("m015_z294_moto_razor_v3", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  m015_z54_desktop_pc_earth.jpg に型 System.Drawing.Bitmap の ローカライズされたリソースが検索されます。
    '''</summary>
    Friend Function GetBitmap06() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("m015_z54_desktop_pc_earth", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  m015_z58_crt-tv-set_square.jpg に型 System.Drawing.Bitmap の ローカライズされたリソースが検索されます。
    '''</summary>
    Friend Function GetBitmap07() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("m015_z58_crt-tv-set_square", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  m015_z66_rusting-retro-tv_safe-metal.jpg に型 System.Drawing.Bitmap の ローカライズされたリソースが検索されます。
    '''</summary>
    Friend Function GetBitmap08() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("m015_z66_rusting-retro-tv_safe-metal", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  m016_z21_valve-amp-and-guitar_type-a.jpg に型 System.Drawing.Bitmap の ローカライズされたリソースが検索されます。
    '''</summary>
    Friend Function GetBitmap09() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("m016_z21_valve-amp-and-guitar_type-a", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  m016_z26_headphone-and-mp3_harf-reality.jpg に型 System.Drawing.Bitmap の ローカライズされたリソースが検索されます。
    '''</summary>
    Friend Function GetBitmap10() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("m016_z26_headphone-and-mp3_harf-reality", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  m016_z27_cellular-phone_white.jpg に型 System.Drawing.Bitmap の ローカライズされたリソースが検索されます。
    '''</summary>
    Friend Function GetBitmap11() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("m016_z27_cellular-phone_white", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  m016_z280_nasty_ray.jpg に型 System.Drawing.Bitmap の ローカライズされたリソースが検索されます。
    '''</summary>
    Friend Function GetBitmap12() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("m016_z280_nasty_ray", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  m016_z281_samsung_yepp_yp-5CW.jpg に型 System.Drawing.Bitmap の ローカライズされたリソースが検索されます。
    '''</summary>
    Friend Function GetBitmap13() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("m016_z281_samsung_yepp_yp-5CW", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  m016_z46_office_building_and_window.jpg に型 System.Drawing.Bitmap の ローカライズされたリソースが検索されます。
    '''</summary>
    Friend Function GetBitmap14() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("m016_z46_office_building_and_window", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  m016_z69_thai_warning.jpg に型 System.Drawing.Bitmap の ローカライズされたリソースが検索されます。
    '''</summary>
    Friend Function GetBitmap15() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("m016_z69_thai_warning", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  リュック黒無地二重底の_横１ に型 System.Drawing.Bitmap の ローカライズされたリソースが検索されます。
    '''</summary>
    Friend Function GetBitmap16() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("リュック黒無地二重底の_横１", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  リュック黒無地二重底の_横１-1 に型 System.Drawing.Bitmap の ローカライズされたリソースが検索されます。
    '''</summary>
    Friend Function GetBitmap17() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("リュック黒無地二重底の_横１-1", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  image18 に型 System.Drawing.Bitmap の ローカライズされたリソースが検索されます。
    '''</summary>
    Friend Function GetBitmap18() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("image18", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  image19 に型 System.Drawing.Bitmap の ローカライズされたリソースが検索されます。
    '''</summary>
    Friend Function GetBitmap19() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("image19", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  image20 に型 System.Drawing.Bitmap の ローカライズされたリソースが検索されます。
    '''</summary>
    Friend Function GetBitmap20() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("image20", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  image21 に型 System.Drawing.Bitmap の ローカライズされたリソースが検索されます。
    '''</summary>
    Friend Function GetBitmap21() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("image21", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  image22 に型 System.Drawing.Bitmap の ローカライズされたリソースが検索されます。
    '''</summary>
    Friend Function GetBitmap22() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("image22", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  image23 に型 System.Drawing.Bitmap の ローカライズされたリソースが検索されます。
    '''</summary>
    Friend Function GetBitmap23() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("image23", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  image24 に型 System.Drawing.Bitmap の ローカライズされたリソースが検索されます。
    '''</summary>
    Friend Function GetBitmap24() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("image24", resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
End Module
End Namespace
