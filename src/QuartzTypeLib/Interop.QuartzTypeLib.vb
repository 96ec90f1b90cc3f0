' Declares the COM interfaces used to control video playback. One reports the native frame size.
' One reads the duration and reads or sets the position and playback rate. One places the video
' window inside another window by owner, style and position. Each interface is matched to its COM
' counterpart by its GUID and is marked as a type identifier, so it counts as the same type as a
' matching interop type elsewhere.
Imports System.Runtime.InteropServices

Namespace QuartzTypeLib
    
    <System.Runtime.InteropServices.ComImportAttribute(),  _
     System.Runtime.InteropServices.GuidAttribute("56A868B5-0AD4-11CE-B03A-0020AF0BA770"),  _
     System.Runtime.InteropServices.TypeIdentifierAttribute()>  _
    Public Interface IBasicVideo
        
        <System.Runtime.InteropServices.DispIdAttribute(1610743835)>  _
        Sub GetVideoSize(<System.Runtime.InteropServices.OutAttribute()> ByRef pWidth As Integer, <System.Runtime.InteropServices.OutAttribute()> ByRef pHeight As Integer)
    End Interface
    
    <System.Runtime.InteropServices.ComImportAttribute(),  _
     System.Runtime.InteropServices.GuidAttribute("56A868B2-0AD4-11CE-B03A-0020AF0BA770"),  _
     System.Runtime.InteropServices.TypeIdentifierAttribute()>  _
    Public Interface IMediaPosition
        
        <System.Runtime.InteropServices.DispIdAttribute(1610743808)>  _
        ReadOnly Property Duration() As Double
        
        <System.Runtime.InteropServices.DispIdAttribute(1610743809)>  _
        Property CurrentPosition() As Double
        
        <System.Runtime.InteropServices.DispIdAttribute(1610743815)>  _
        Property Rate() As Double
    End Interface
    
    <System.Runtime.InteropServices.ComImportAttribute(),  _
     System.Runtime.InteropServices.TypeIdentifierAttribute(),  _
     System.Runtime.InteropServices.GuidAttribute("56A868B4-0AD4-11CE-B03A-0020AF0BA770")>  _
    Public Interface IVideoWindow
        
        <System.Runtime.InteropServices.DispIdAttribute(1610743810)>  _
        Property WindowStyle() As Integer
        
        <System.Runtime.InteropServices.DispIdAttribute(1610743830)>  _
        Property Owner() As Integer
        
        <System.Runtime.InteropServices.DispIdAttribute(1610743840)>  _
        Sub SetWindowPosition(<System.Runtime.InteropServices.InAttribute()> ByVal Left As Integer, <System.Runtime.InteropServices.InAttribute()> ByVal Top As Integer, <System.Runtime.InteropServices.InAttribute()> ByVal Width As Integer, <System.Runtime.InteropServices.InAttribute()> ByVal Height As Integer)
    End Interface
End Namespace
