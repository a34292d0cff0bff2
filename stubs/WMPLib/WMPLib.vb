' Stand-in for WMPLib, the type library of the Windows Media Player control, a COM component
' that can't run here. It holds only the types that the program names and the members it calls;
' stubs/AxWMPLib/AxWindowsMediaPlayer.vb implements them.
Namespace WMPLib
    Public Enum WMPPlayState
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
        wmppsReady = 10
    End Enum

    Public Interface IWMPMedia
        ReadOnly Property name As String
        ReadOnly Property sourceURL As String
        ReadOnly Property duration As Double
        ReadOnly Property durationString As String
    End Interface

    Public Interface IWMPPlaylist
        Sub appendItem(ByVal pIWMPMedia As IWMPMedia)
    End Interface

    Public Interface IWMPControls
        Sub play()
        Sub pause()
        Sub [stop]()
        Sub [next]()
    End Interface

    Public Interface IWMPSettings
        Sub setMode(ByVal bstrMode As String, ByVal varfMode As Boolean)
    End Interface

    ' Named only by the event argument classes of src/AxWMPLib/WMPOCXEvents.vb.
    Public Interface IWMPSyncDevice
    End Interface

    Public Interface IWMPCdromRip
    End Interface

    Public Interface IWMPCdromBurn
    End Interface

    Public Interface IWMPLibrary
    End Interface

    Public Enum WMPPlaylistChangeEventType
        wmplcUnknown
    End Enum

    Public Enum WMPDeviceStatus
        wmpdsUnknown
    End Enum

    Public Enum WMPSyncState
        wmpssUnknown
    End Enum

    Public Enum WMPRipState
        wmprsUnknown
    End Enum

    Public Enum WMPBurnState
        wmpbsUnknown
    End Enum

    Public Enum WMPFolderScanState
        wmpfssUnknown
    End Enum

    Public Enum WMPStringCollectionChangeEventType
        wmpsccetUnknown
    End Enum
End Namespace
