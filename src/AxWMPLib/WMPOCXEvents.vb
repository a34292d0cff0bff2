Namespace AxWMPLib
''' <summary>
''' ComVisible(True) exposes this type and its public fields to COM clients, which reach them by
''' name. Renaming a field changes what those clients see.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_OpenStateChangeEvent
    ' This class contains the event parameters for the
    ' OpenStateChange event and is used when 
    ' raising the event.  
    Public newState As Integer

    Public Sub New(ByVal newState As Integer)
        ' Me. is required here because the parameter has the same name as the field. Without it
        ' the assignment would set the parameter to itself and the field would stay at its
        ' default.
        Me.newState = newState
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_PlayStateChangeEvent
    ' This class contains the event parameters for the
    ' PlayStateChange event and is used when 
    ' raising the event.  
    Public newState As Integer

    Public Sub New(ByVal newState As Integer)
        Me.newState = newState
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_AudioLanguageChangeEvent
    ' This class contains the event parameters for the
    ' AudioLanguageChange event and is used when 
    ' raising the event.  
    Public langID As Integer

    Public Sub New(ByVal langID As Integer)
        Me.langID = langID
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_ScriptCommandEvent
    ' This class contains the event parameters for the
    ' ScriptCommand event and is used when 
    ' raising the event.  
    Public scType As String
    ''' <summary>
    ''' These are public fields rather than properties, so any handler can overwrite a value before
    ''' a later handler reads it.
    ''' </summary>
    Public param As String

    Public Sub New(ByVal scType As String, ByVal param As String)
        Me.scType = scType
        Me.param = param
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_DisconnectEvent
    ' This class contains the event parameters for the
    ' Disconnect event and is used when 
    ' raising the event.  
    Public result As Integer

    Public Sub New(ByVal result As Integer)
        Me.result = result
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_BufferingEvent
    ' This class contains the event parameters for the
    ' Buffering event and is used when 
    ' raising the event.  
    Public start As Boolean

    ''' <summary>
    ''' The flag is stored as given. This class does not pair a true value with a later false one.
    ''' </summary>
    Public Sub New(ByVal start As Boolean)
        Me.start = start
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_WarningEvent
    ' This class contains the event parameters for the
    ' Warning event and is used when 
    ' raising the event.  
    Public warningType As Integer
    Public param As Integer
    Public description As String

    ''' <summary>
    ''' Nothing is validated here. A Nothing description is stored as is, so handlers must check
    ''' before reading its length or contents.
    ''' </summary>
    Public Sub New(ByVal warningType As Integer, ByVal param As Integer, ByVal description As String)
        Me.warningType = warningType
        Me.param = param
        Me.description = description
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_EndOfStreamEvent
    ' This class contains the event parameters for the
    ' EndOfStream event and is used when 
    ' raising the event.  
    Public result As Integer

    Public Sub New(ByVal result As Integer)
        Me.result = result
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_PositionChangeEvent
    ' This class contains the event parameters for the
    ' PositionChange event and is used when 
    ' raising the event.  
    Public oldPosition As Double
    Public newPosition As Double

    ''' <summary>
    ''' Both positions are Double, so a caller that swaps old and new still compiles. The order must
    ''' stay old first, new second. The values are stored exactly as given, with no rounding and no
    ''' check that they differ.
    ''' </summary>
    Public Sub New(ByVal oldPosition As Double, ByVal newPosition As Double)
        Me.oldPosition = oldPosition
        Me.newPosition = newPosition
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_MarkerHitEvent
    ' This class contains the event parameters for the
    ' MarkerHit event and is used when 
    ' raising the event.  
    Public markerNum As Integer

    Public Sub New(ByVal markerNum As Integer)
        Me.markerNum = markerNum
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_DurationUnitChangeEvent
    ' This class contains the event parameters for the
    ' DurationUnitChange event and is used when 
    ' raising the event.  
    Public newDurationUnit As Integer

    Public Sub New(ByVal newDurationUnit As Integer)
        Me.newDurationUnit = newDurationUnit
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_CdromMediaChangeEvent
    ' This class contains the event parameters for the
    ' CdromMediaChange event and is used when 
    ' raising the event.  
    Public cdromNum As Integer

    Public Sub New(ByVal cdromNum As Integer)
        Me.cdromNum = cdromNum
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_PlaylistChangeEvent
    ' This class contains the event parameters for the
    ' PlaylistChange event and is used when 
    ' raising the event.  
    Public playlist As Object
    ''' <summary>
    ''' An enum field accepts any value of its underlying type. Nothing here checks that the value
    ''' matches a defined member, so handlers need a default branch.
    ''' </summary>
    Public change As WMPLib.WMPPlaylistChangeEventType

    Public Sub New(ByVal playlist As Object, ByVal change As WMPLib.WMPPlaylistChangeEventType)
        ' Only the reference is stored and nothing is cloned, so the field and the caller point at
        ' the same COM object. Anything done to that object through one is seen through the other.
        Me.playlist = playlist
        Me.change = change
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_CurrentPlaylistChangeEvent
    ' This class contains the event parameters for the
    ' CurrentPlaylistChange event and is used when 
    ' raising the event.  
    Public change As WMPLib.WMPPlaylistChangeEventType

    Public Sub New(ByVal change As WMPLib.WMPPlaylistChangeEventType)
        Me.change = change
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_CurrentPlaylistItemAvailableEvent
    ' This class contains the event parameters for the
    ' CurrentPlaylistItemAvailable event and is used when 
    ' raising the event.  
    Public bstrItemName As String

    Public Sub New(ByVal bstrItemName As String)
        ' The name string may be Nothing or empty, and both are stored unchanged.
        Me.bstrItemName = bstrItemName
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_MediaChangeEvent
    ' This class contains the event parameters for the
    ' MediaChange event and is used when 
    ' raising the event.  
    Public item As Object

    Public Sub New(ByVal item As Object)
        Me.item = item
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_CurrentMediaItemAvailableEvent
    ' This class contains the event parameters for the
    ' CurrentMediaItemAvailable event and is used when 
    ' raising the event.  
    Public bstrItemName As String

    Public Sub New(ByVal bstrItemName As String)
        Me.bstrItemName = bstrItemName
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_CurrentItemChangeEvent
    ' This class contains the event parameters for the
    ' CurrentItemChange event and is used when 
    ' raising the event.  
    Public pdispMedia As Object

    Public Sub New(ByVal pdispMedia As Object)
        Me.pdispMedia = pdispMedia
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_MediaCollectionAttributeStringAddedEvent
    ' This class contains the event parameters for the
    ' MediaCollectionAttributeStringAdded event and is used when 
    ' raising the event.  
    Public bstrAttribName As String
    Public bstrAttribVal As String

    Public Sub New(ByVal bstrAttribName As String, ByVal bstrAttribVal As String)
        Me.bstrAttribName = bstrAttribName
        Me.bstrAttribVal = bstrAttribVal
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_MediaCollectionAttributeStringRemovedEvent
    ' This class contains the event parameters for the
    ' MediaCollectionAttributeStringRemoved event and is used when 
    ' raising the event.  
    Public bstrAttribName As String
    Public bstrAttribVal As String

    Public Sub New(ByVal bstrAttribName As String, ByVal bstrAttribVal As String)
        Me.bstrAttribName = bstrAttribName
        Me.bstrAttribVal = bstrAttribVal
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_MediaCollectionAttributeStringChangedEvent
    ' This class contains the event parameters for the
    ' MediaCollectionAttributeStringChanged event and is used when 
    ' raising the event.  
    Public bstrAttribName As String
    Public bstrOldAttribVal As String
    Public bstrNewAttribVal As String

    ''' <summary>
    ''' All three arguments are strings, so an out-of-order call compiles and quietly mixes up the
    ''' old and new values. The order is name, then old value, then new value.
    ''' </summary>
    Public Sub New(ByVal bstrAttribName As String, ByVal bstrOldAttribVal As String, ByVal bstrNewAttribVal As String)
        Me.bstrAttribName = bstrAttribName
        Me.bstrOldAttribVal = bstrOldAttribVal
        Me.bstrNewAttribVal = bstrNewAttribVal
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_PlaylistCollectionPlaylistAddedEvent
    ' This class contains the event parameters for the
    ' PlaylistCollectionPlaylistAdded event and is used when 
    ' raising the event.  
    Public bstrPlaylistName As String

    Public Sub New(ByVal bstrPlaylistName As String)
        Me.bstrPlaylistName = bstrPlaylistName
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_PlaylistCollectionPlaylistRemovedEvent
    ' This class contains the event parameters for the
    ' PlaylistCollectionPlaylistRemoved event and is used when 
    ' raising the event.  
    Public bstrPlaylistName As String

    Public Sub New(ByVal bstrPlaylistName As String)
        Me.bstrPlaylistName = bstrPlaylistName
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_PlaylistCollectionPlaylistSetAsDeletedEvent
    ' This class contains the event parameters for the
    ' PlaylistCollectionPlaylistSetAsDeleted event and is used when 
    ' raising the event.  
    Public bstrPlaylistName As String
    Public varfIsDeleted As Boolean

    ''' <summary>
    ''' The flag is a plain Boolean and has no third state, so only deleted or not deleted can be
    ''' passed.
    ''' </summary>
    Public Sub New(ByVal bstrPlaylistName As String, ByVal varfIsDeleted As Boolean)
        Me.bstrPlaylistName = bstrPlaylistName
        Me.varfIsDeleted = varfIsDeleted
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_ModeChangeEvent
    ' This class contains the event parameters for the
    ' ModeChange event and is used when 
    ' raising the event.  
    Public modeName As String
    Public newValue As Boolean

    Public Sub New(ByVal modeName As String, ByVal newValue As Boolean)
        Me.modeName = modeName
        Me.newValue = newValue
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_MediaErrorEvent
    ' This class contains the event parameters for the
    ' MediaError event and is used when 
    ' raising the event.  
    Public pMediaObject As Object

    ''' <summary>
    ''' The media object is stored as given and may be Nothing. Handlers must check before calling
    ''' members on it.
    ''' </summary>
    Public Sub New(ByVal pMediaObject As Object)
        Me.pMediaObject = pMediaObject
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_OpenPlaylistSwitchEvent
    ' This class contains the event parameters for the
    ' OpenPlaylistSwitch event and is used when 
    ' raising the event.  
    Public pItem As Object

    Public Sub New(ByVal pItem As Object)
        Me.pItem = pItem
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_DomainChangeEvent
    ' This class contains the event parameters for the
    ' DomainChange event and is used when 
    ' raising the event.  
    Public strDomain As String

    Public Sub New(ByVal strDomain As String)
        Me.strDomain = strDomain
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_ClickEvent
    ' This class contains the event parameters for the
    ' Click event and is used when 
    ' raising the event.  
    Public nButton As Short
    Public nShiftState As Short
    ''' <summary>
    ''' The coordinates are Integer while button and shift state are Short, so changing one pair's
    ''' type does not change the other's.
    ''' </summary>
    Public fX As Integer
    Public fY As Integer

    ''' <summary>
    ''' The order is button, shift state, X, Y. Button and shift are Short while the coordinates are
    ''' Integer, so under Option Strict an Integer passed for the first two needs an explicit
    ''' narrowing conversion.
    ''' </summary>
    Public Sub New(ByVal nButton As Short, ByVal nShiftState As Short, ByVal fX As Integer, ByVal fY As Integer)
        Me.nButton = nButton
        Me.nShiftState = nShiftState
        Me.fX = fX
        Me.fY = fY
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_DoubleClickEvent
    ' This class contains the event parameters for the
    ' DoubleClick event and is used when 
    ' raising the event.  
    Public nButton As Short
    Public nShiftState As Short
    Public fX As Integer
    Public fY As Integer

    ''' <summary>
    ''' This constructor has the same shape as the Click, MouseDown, MouseMove and MouseUp ones.
    ''' Keeping all five in step lets handlers treat the values alike.
    ''' </summary>
    Public Sub New(ByVal nButton As Short, ByVal nShiftState As Short, ByVal fX As Integer, ByVal fY As Integer)
        Me.nButton = nButton
        Me.nShiftState = nShiftState
        Me.fX = fX
        Me.fY = fY
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_KeyDownEvent
    ' This class contains the event parameters for the
    ' KeyDown event and is used when 
    ' raising the event.  
    Public nKeyCode As Short
    Public nShiftState As Short

    ''' <summary>
    ''' KeyDown and KeyUp carry the same two Short values in the same order, so a change to one
    ''' should be mirrored in the other.
    ''' </summary>
    Public Sub New(ByVal nKeyCode As Short, ByVal nShiftState As Short)
        Me.nKeyCode = nKeyCode
        Me.nShiftState = nShiftState
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_KeyPressEvent
    ' This class contains the event parameters for the
    ' KeyPress event and is used when 
    ' raising the event.  
    Public nKeyAscii As Short

    ''' <summary>
    ''' The key value is kept as a Short and is not converted to a Char here. Any conversion is left
    ''' to the handler.
    ''' </summary>
    Public Sub New(ByVal nKeyAscii As Short)
        Me.nKeyAscii = nKeyAscii
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_KeyUpEvent
    ' This class contains the event parameters for the
    ' KeyUp event and is used when 
    ' raising the event.  
    Public nKeyCode As Short
    Public nShiftState As Short

    Public Sub New(ByVal nKeyCode As Short, ByVal nShiftState As Short)
        Me.nKeyCode = nKeyCode
        Me.nShiftState = nShiftState
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_MouseDownEvent
    ' This class contains the event parameters for the
    ' MouseDown event and is used when 
    ' raising the event.  
    Public nButton As Short
    Public nShiftState As Short
    Public fX As Integer
    Public fY As Integer

    Public Sub New(ByVal nButton As Short, ByVal nShiftState As Short, ByVal fX As Integer, ByVal fY As Integer)
        Me.nButton = nButton
        Me.nShiftState = nShiftState
        Me.fX = fX
        Me.fY = fY
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_MouseMoveEvent
    ' This class contains the event parameters for the
    ' MouseMove event and is used when 
    ' raising the event.  
    Public nButton As Short
    Public nShiftState As Short
    Public fX As Integer
    Public fY As Integer

    Public Sub New(ByVal nButton As Short, ByVal nShiftState As Short, ByVal fX As Integer, ByVal fY As Integer)
        Me.nButton = nButton
        Me.nShiftState = nShiftState
        Me.fX = fX
        Me.fY = fY
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_MouseUpEvent
    ' This class contains the event parameters for the
    ' MouseUp event and is used when 
    ' raising the event.  
    Public nButton As Short
    Public nShiftState As Short
    Public fX As Integer
    Public fY As Integer

    Public Sub New(ByVal nButton As Short, ByVal nShiftState As Short, ByVal fX As Integer, ByVal fY As Integer)
        Me.nButton = nButton
        Me.nShiftState = nShiftState
        Me.fX = fX
        Me.fY = fY
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_DeviceConnectEvent
    ' This class contains the event parameters for the
    ' DeviceConnect event and is used when 
    ' raising the event.  
    Public pDevice As WMPLib.IWMPSyncDevice

    Public Sub New(ByVal pDevice As WMPLib.IWMPSyncDevice)
        Me.pDevice = pDevice
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_DeviceDisconnectEvent
    ' This class contains the event parameters for the
    ' DeviceDisconnect event and is used when 
    ' raising the event.  
    Public pDevice As WMPLib.IWMPSyncDevice

    Public Sub New(ByVal pDevice As WMPLib.IWMPSyncDevice)
        Me.pDevice = pDevice
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_DeviceStatusChangeEvent
    ' This class contains the event parameters for the
    ' DeviceStatusChange event and is used when 
    ' raising the event.  
    Public pDevice As WMPLib.IWMPSyncDevice
    Public newStatus As WMPLib.WMPDeviceStatus

    Public Sub New(ByVal pDevice As WMPLib.IWMPSyncDevice, ByVal newStatus As WMPLib.WMPDeviceStatus)
        Me.pDevice = pDevice
        Me.newStatus = newStatus
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_DeviceSyncStateChangeEvent
    ' This class contains the event parameters for the
    ' DeviceSyncStateChange event and is used when 
    ' raising the event.  
    Public pDevice As WMPLib.IWMPSyncDevice
    Public newState As WMPLib.WMPSyncState

    Public Sub New(ByVal pDevice As WMPLib.IWMPSyncDevice, ByVal newState As WMPLib.WMPSyncState)
        Me.pDevice = pDevice
        Me.newState = newState
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_DeviceSyncErrorEvent
    ' This class contains the event parameters for the
    ' DeviceSyncError event and is used when 
    ' raising the event.  
    Public pDevice As WMPLib.IWMPSyncDevice
    ''' <summary>
    ''' The media argument is typed Object and stored without a cast. Handlers must cast it to the
    ''' interface they expect, and the cast can fail at run time.
    ''' </summary>
    Public pMedia As Object

    Public Sub New(ByVal pDevice As WMPLib.IWMPSyncDevice, ByVal pMedia As Object)
        Me.pDevice = pDevice
        Me.pMedia = pMedia
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_CreatePartnershipCompleteEvent
    ' This class contains the event parameters for the
    ' CreatePartnershipComplete event and is used when 
    ' raising the event.  
    Public pDevice As WMPLib.IWMPSyncDevice
    ''' <summary>
    ''' The result is kept as the raw 32-bit Integer with no check or conversion. A handler decides
    ''' for itself whether it signals success.
    ''' </summary>
    Public hrResult As Integer

    Public Sub New(ByVal pDevice As WMPLib.IWMPSyncDevice, ByVal hrResult As Integer)
        Me.pDevice = pDevice
        Me.hrResult = hrResult
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_DeviceEstimationEvent
    ' This class contains the event parameters for the
    ' DeviceEstimation event and is used when 
    ' raising the event.  
    Public pDevice As WMPLib.IWMPSyncDevice
    Public hrResult As Integer
    ''' <summary>
    ''' Long is 64-bit, so space counts above 2,147,483,647 fit. An 8 GB value (8,589,934,592) would
    ''' overflow an Integer field, so keep both space fields as Long.
    ''' </summary>
    Public qwEstimatedUsedSpace As Long
    Public qwEstimatedSpace As Long

    ''' <summary>
    ''' The two space values share the type Long, so swapping the used and total arguments still
    ''' compiles and silently exchanges them. Callers must pass the used space before the total.
    ''' </summary>
    Public Sub New(ByVal pDevice As WMPLib.IWMPSyncDevice, ByVal hrResult As Integer, ByVal qwEstimatedUsedSpace As Long, ByVal qwEstimatedSpace As Long)
        Me.pDevice = pDevice
        Me.hrResult = hrResult
        Me.qwEstimatedUsedSpace = qwEstimatedUsedSpace
        Me.qwEstimatedSpace = qwEstimatedSpace
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_CdromRipStateChangeEvent
    ' This class contains the event parameters for the
    ' CdromRipStateChange event and is used when 
    ' raising the event.  
    Public pCdromRip As WMPLib.IWMPCdromRip
    Public wmprs As WMPLib.WMPRipState

    Public Sub New(ByVal pCdromRip As WMPLib.IWMPCdromRip, ByVal wmprs As WMPLib.WMPRipState)
        Me.pCdromRip = pCdromRip
        Me.wmprs = wmprs
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_CdromRipMediaErrorEvent
    ' This class contains the event parameters for the
    ' CdromRipMediaError event and is used when 
    ' raising the event.  
    Public pCdromRip As WMPLib.IWMPCdromRip
    Public pMedia As Object

    Public Sub New(ByVal pCdromRip As WMPLib.IWMPCdromRip, ByVal pMedia As Object)
        Me.pCdromRip = pCdromRip
        Me.pMedia = pMedia
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_CdromBurnStateChangeEvent
    ' This class contains the event parameters for the
    ' CdromBurnStateChange event and is used when 
    ' raising the event.  
    Public pCdromBurn As WMPLib.IWMPCdromBurn
    Public wmpbs As WMPLib.WMPBurnState

    Public Sub New(ByVal pCdromBurn As WMPLib.IWMPCdromBurn, ByVal wmpbs As WMPLib.WMPBurnState)
        Me.pCdromBurn = pCdromBurn
        Me.wmpbs = wmpbs
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_CdromBurnMediaErrorEvent
    ' This class contains the event parameters for the
    ' CdromBurnMediaError event and is used when 
    ' raising the event.  
    Public pCdromBurn As WMPLib.IWMPCdromBurn
    Public pMedia As Object

    Public Sub New(ByVal pCdromBurn As WMPLib.IWMPCdromBurn, ByVal pMedia As Object)
        Me.pCdromBurn = pCdromBurn
        Me.pMedia = pMedia
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_CdromBurnErrorEvent
    ' This class contains the event parameters for the
    ' CdromBurnError event and is used when 
    ' raising the event.  
    Public pCdromBurn As WMPLib.IWMPCdromBurn
    ''' <summary>
    ''' The error code is stored unchanged, and nothing here turns it into an exception.
    ''' </summary>
    Public hrError As Integer

    Public Sub New(ByVal pCdromBurn As WMPLib.IWMPCdromBurn, ByVal hrError As Integer)
        Me.pCdromBurn = pCdromBurn
        Me.hrError = hrError
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_LibraryConnectEvent
    ' This class contains the event parameters for the
    ' LibraryConnect event and is used when 
    ' raising the event.  
    Public pLibrary As WMPLib.IWMPLibrary

    Public Sub New(ByVal pLibrary As WMPLib.IWMPLibrary)
        Me.pLibrary = pLibrary
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_LibraryDisconnectEvent
    ' This class contains the event parameters for the
    ' LibraryDisconnect event and is used when 
    ' raising the event.  
    Public pLibrary As WMPLib.IWMPLibrary

    Public Sub New(ByVal pLibrary As WMPLib.IWMPLibrary)
        Me.pLibrary = pLibrary
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_FolderScanStateChangeEvent
    ' This class contains the event parameters for the
    ' FolderScanStateChange event and is used when 
    ' raising the event.  
    Public wmpfss As WMPLib.WMPFolderScanState

    Public Sub New(ByVal wmpfss As WMPLib.WMPFolderScanState)
        Me.wmpfss = wmpfss
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_StringCollectionChangeEvent
    ' This class contains the event parameters for the
    ' StringCollectionChange event and is used when 
    ' raising the event.  
    Public pdispStringCollection As Object
    Public change As WMPLib.WMPStringCollectionChangeEventType
    ''' <summary>
    ''' The index is stored as received and is not checked against the size of the collection in the
    ''' first field. A handler must bounds-check it before using it to index.
    ''' </summary>
    Public lCollectionIndex As Integer

    Public Sub New(ByVal pdispStringCollection As Object, ByVal change As WMPLib.WMPStringCollectionChangeEventType, ByVal lCollectionIndex As Integer)
        Me.pdispStringCollection = pdispStringCollection
        Me.change = change
        Me.lCollectionIndex = lCollectionIndex
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_MediaCollectionMediaAddedEvent
    ' This class contains the event parameters for the
    ' MediaCollectionMediaAdded event and is used when 
    ' raising the event.  
    Public pdispMedia As Object

    Public Sub New(ByVal pdispMedia As Object)
        Me.pdispMedia = pdispMedia
    End Sub
End Class
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class _WMPOCXEvents_MediaCollectionMediaRemovedEvent
    ' This class contains the event parameters for the
    ' MediaCollectionMediaRemoved event and is used when 
    ' raising the event.  
    Public pdispMedia As Object

    Public Sub New(ByVal pdispMedia As Object)
        Me.pdispMedia = pdispMedia
    End Sub
End Class
End Namespace
