Option Strict On
Option Explicit On

Imports System

'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
Friend Module AppResources
    
    Private resourceMan As Global.System.Resources.ResourceManager
    
    Private resourceCulture As Global.System.Globalization.CultureInfo
    
    '''<summary>
    '''  Returns the cached ResourceManager instance used by this class.
    '''</summary>
    Friend Function GetResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(resourceMan, Nothing) Then
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager(StringTable2.chy(643017707), GetType(AppResources).Assembly)
            resourceMan = temp
        End If
        Return resourceMan
    End Function
    
    '''<summary>
    '''  Returns the culture used for all resource lookups using this strongly typed resource class.
    '''</summary>
    Friend Function GetCulture() As Global.System.Globalization.CultureInfo
        Return resourceCulture
    End Function
    
    '''<summary>
    '''  Sets the culture used for all resource lookups using this strongly typed resource class.
    '''</summary>
    Friend Sub SetCulture(ByVal value As Global.System.Globalization.CultureInfo)
        resourceCulture = value
    End Sub
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap01() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643017671), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap02() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643017631), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap03() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643017607), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap04() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643017309), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap05() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643017275), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap06() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643017233), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap07() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643017454), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap08() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643017422), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap09() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643017388), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap10() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643017355), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap11() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643018086), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap12() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643018046), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap13() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643018010), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap14() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643018230), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap15() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643018193), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap16() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643018169), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap17() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643018144), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap18() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643018113), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap19() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643017831), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap20() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643017803), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap21() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643017768), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap22() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643017746), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap23() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643017972), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap24() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643017955), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Function GetString1() As String
        Return GetResourceManager().GetString(StringTable2.chy(643601220), resourceCulture)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap25() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643017930), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap26() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643017915), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap27() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643017890), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap28() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643017861), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap29() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643018608), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap30() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643018596), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap31() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643018575), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap32() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643018559), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap33() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643018546), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap34() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643018527), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap35() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643018708), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap36() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643018660), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap37() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643018636), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap38() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643018349), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap39() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643018324), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap40() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643018303), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap41() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643018290), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap42() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643018267), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap43() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643018254), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap44() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643018436), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap45() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643018422), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Function GetString2() As String
        Return GetResourceManager().GetString(StringTable2.chy(643018409), resourceCulture)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap46() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643455280), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap47() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643018394), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap48() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643018382), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap49() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643018370), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap50() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643015030), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap51() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643475006), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap52() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643015018), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap53() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643015000), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap54() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643014991), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap55() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643014976), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    Friend Function GetIcon() As System.Drawing.Icon
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643014963), resourceCulture)
        Return CType(obj,System.Drawing.Icon)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap56() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643014944), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap57() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643014916), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap58() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643015156), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap59() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643015146), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap60() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643015131), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Function GetString3() As String
        Return GetResourceManager().GetString(StringTable2.chy(643015101), resourceCulture)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap61() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643015081), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap62() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643015057), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap63() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643014782), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap64() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643014758), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap65() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643014729), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap66() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643014664), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap67() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643014901), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap68() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643014886), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap69() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643014871), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Function GetString4() As String
        Return GetResourceManager().GetString(StringTable2.chy(643014853), resourceCulture)
    End Function
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Function GetString5() As String
        Return GetResourceManager().GetString(StringTable2.chy(643014843), resourceCulture)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap70() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643014825), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap71() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643014804), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap72() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643014788), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap73() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643015490), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap74() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643015479), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap75() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643015459), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap76() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643015633), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap77() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643015554), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap78() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643015278), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap79() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643015260), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap80() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643015237), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap81() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable2.chy(643015204), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
End Module
