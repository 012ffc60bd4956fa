Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  ÓÃÓÚ²éÕÒ±¾µØ»¯×Ö·û´®µÈµÄÇ¿Àà·ÃÎÊÖ®Ôª¡£
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  ·µ»Ø´ËÀàËùÊ¹ÓÃµÄ»º´æ ResourceManager ÊµÀý¡£
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("EvreRen.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  ÎªËùÓÐÏî¼ÖµÓÃ²éÕÒ¹ÒÔØÇ¿Àà×ÊÔ´£¬Ê¹Óõ±Ç°Ïß³Ì CurrentUICultureÊôÐÔ¡£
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
        '''  ²éÕÒÀàËÆ 1_5x µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property _1_5x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_1_5x", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ 1x µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property _1x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_1x", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ 2x µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property _2x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2x", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ _exit µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property _exit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_exit", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ about µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property about() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("about", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ BlueBackground µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property BlueBackground() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BlueBackground", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ BlueButtonContrl µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property BlueButtonContrl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BlueButtonContrl", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ BlueButtonList µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property BlueButtonList() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BlueButtonList", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ BlueButtonNew µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property BlueButtonNew() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BlueButtonNew", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ BlueButtonRun µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property BlueButtonRun() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BlueButtonRun", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ BlueButtonSplashScreen µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property BlueButtonSplashScreen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BlueButtonSplashScreen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ BlueGradient µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property BlueGradient() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BlueGradient", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ BlueMenu µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property BlueMenu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BlueMenu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ BlueStatusStrip µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property BlueStatusStrip() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BlueStatusStrip", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ Checked µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property Checked() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Checked", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ Disconnect µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property Disconnect() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Disconnect", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ Feedback µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property Feedback() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Feedback", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ FuchsiaBackground µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property FuchsiaBackground() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FuchsiaBackground", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ FuchsiaButtonContrl µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property FuchsiaButtonContrl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FuchsiaButtonContrl", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ FuchsiaButtonList µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property FuchsiaButtonList() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FuchsiaButtonList", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ FuchsiaButtonNew µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property FuchsiaButtonNew() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FuchsiaButtonNew", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ FuchsiaButtonRun µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property FuchsiaButtonRun() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FuchsiaButtonRun", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ FuchsiaButtonSplashScreen µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property FuchsiaButtonSplashScreen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FuchsiaButtonSplashScreen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ FuchsiaGradient µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property FuchsiaGradient() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FuchsiaGradient", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ FuchsiaMenu µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property FuchsiaMenu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FuchsiaMenu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ FuchsiaStatusStrip µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property FuchsiaStatusStrip() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FuchsiaStatusStrip", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ full µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property full() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("full", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ GrayBackground µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property GrayBackground() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GrayBackground", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ GrayButtonContrl µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property GrayButtonContrl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GrayButtonContrl", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ GrayButtonList µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property GrayButtonList() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GrayButtonList", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ GrayButtonNew µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property GrayButtonNew() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GrayButtonNew", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ GrayButtonRun µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property GrayButtonRun() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GrayButtonRun", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ GrayButtonSplashScreen µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property GrayButtonSplashScreen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GrayButtonSplashScreen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ GrayGradient µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property GrayGradient() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GrayGradient", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ GrayMenu µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property GrayMenu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GrayMenu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ GrayStatusStrip µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property GrayStatusStrip() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GrayStatusStrip", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ GreenBackground µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property GreenBackground() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GreenBackground", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ GreenButtonContrl µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property GreenButtonContrl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GreenButtonContrl", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ GreenButtonList µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property GreenButtonList() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GreenButtonList", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ GreenButtonNew µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property GreenButtonNew() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GreenButtonNew", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ GreenButtonRun µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property GreenButtonRun() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GreenButtonRun", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ GreenButtonSplashScreen µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property GreenButtonSplashScreen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GreenButtonSplashScreen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ GreenGradient µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property GreenGradient() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GreenGradient", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ GreenMenu µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property GreenMenu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GreenMenu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ GreenStatusStrip µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property GreenStatusStrip() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GreenStatusStrip", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ huifu µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property huifu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("huifu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ iRadio µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property iRadio() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("iRadio", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property iRadio_ico() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("iRadio_ico", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ juzhong µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property juzhong() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("juzhong", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ logo µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property logo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ min µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property min() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("min", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ mnuAddButton µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property mnuAddButton() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuAddButton", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ mnuAddCollect µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property mnuAddCollect() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuAddCollect", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ mnuDelete µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property mnuDelete() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuDelete", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ mnuDeleteAll µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property mnuDeleteAll() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuDeleteAll", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ mnuDeleteButton µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property mnuDeleteButton() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuDeleteButton", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ mnuDeletePDJ µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property mnuDeletePDJ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuDeletePDJ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ mnuEdit µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property mnuEdit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuEdit", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ mnuEditPDJ µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property mnuEditPDJ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuEditPDJ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ mnuHuiFu µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property mnuHuiFu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuHuiFu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ mnuNew µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property mnuNew() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuNew", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ mnuNewPDJ µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property mnuNewPDJ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuNewPDJ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ mnuNewPDJ1 µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property mnuNewPDJ1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuNewPDJ1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ mnuPlay µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property mnuPlay() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuPlay", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ mnuSelectPDJ µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property mnuSelectPDJ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuSelectPDJ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ mnuVmute µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property mnuVmute() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuVmute", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ mnuVmuted µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property mnuVmuted() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuVmuted", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ Network µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property Network() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Network", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ OrangeBackground µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property OrangeBackground() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OrangeBackground", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ OrangeButtonContrl µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property OrangeButtonContrl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OrangeButtonContrl", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ OrangeButtonList µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property OrangeButtonList() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OrangeButtonList", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ OrangeButtonNew µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property OrangeButtonNew() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OrangeButtonNew", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ OrangeButtonRun µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property OrangeButtonRun() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OrangeButtonRun", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ OrangeButtonSplashScreen µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property OrangeButtonSplashScreen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OrangeButtonSplashScreen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ OrangeGradient µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property OrangeGradient() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OrangeGradient", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ OrangeMenu µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property OrangeMenu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OrangeMenu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ OrangeStatusStrip µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property OrangeStatusStrip() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OrangeStatusStrip", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ pifu µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property pifu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pifu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ RedBackground µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property RedBackground() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RedBackground", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ RedButtonContrl µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property RedButtonContrl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RedButtonContrl", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ RedButtonList µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property RedButtonList() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RedButtonList", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ RedButtonNew µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property RedButtonNew() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RedButtonNew", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ RedButtonRun µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property RedButtonRun() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RedButtonRun", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ RedButtonSplashScreen µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property RedButtonSplashScreen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RedButtonSplashScreen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ RedGradient µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property RedGradient() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RedGradient", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ RedMenu µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property RedMenu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RedMenu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ RedStatusStrip µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property RedStatusStrip() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RedStatusStrip", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ statistics µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property statistics() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("statistics", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ szlogo µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property szlogo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("szlogo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ TealBackground µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property TealBackground() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TealBackground", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ TealButtonContrl µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property TealButtonContrl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TealButtonContrl", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ TealButtonList µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property TealButtonList() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TealButtonList", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ TealButtonNew µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property TealButtonNew() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TealButtonNew", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ TealButtonRun µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property TealButtonRun() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TealButtonRun", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ TealButtonSplashScreen µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property TealButtonSplashScreen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TealButtonSplashScreen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ TealGradient µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property TealGradient() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TealGradient", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ TealMenu µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property TealMenu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TealMenu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ TealStatusStrip µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property TealStatusStrip() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TealStatusStrip", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ toumin µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property toumin() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("toumin", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ Update µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property Update() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Update", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ Url µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property Url() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Url", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ Vmute µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property Vmute() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Vmute", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ Vmuted µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property Vmuted() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Vmuted", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ Volume µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property Volume() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Volume", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ Vpause µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property Vpause() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Vpause", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ Vplay µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property Vplay() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Vplay", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ Vplaypause µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property Vplaypause() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Vplaypause", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ Vrecord µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property Vrecord() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Vrecord", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ Vstop µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property Vstop() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Vstop", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ WMP µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property WMP() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("WMP", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ YellowBackground µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property YellowBackground() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("YellowBackground", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ YellowButtonContrl µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property YellowButtonContrl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("YellowButtonContrl", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ YellowButtonList µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property YellowButtonList() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("YellowButtonList", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ YellowButtonNew µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property YellowButtonNew() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("YellowButtonNew", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ YellowButtonRun µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property YellowButtonRun() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("YellowButtonRun", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ YellowButtonSplashScreen µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property YellowButtonSplashScreen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("YellowButtonSplashScreen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ YellowGradient µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property YellowGradient() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("YellowGradient", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ YellowMenu µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property YellowMenu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("YellowMenu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ YellowStatusStrip µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property YellowStatusStrip() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("YellowStatusStrip", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  ²éÕÒÀàËÆ yuyan µÄ±¾µØ»¯×ÊÔ´¡£
        '''</summary>
        Friend ReadOnly Property yuyan() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("yuyan", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
