' Stand-in for the VideoGrabber capture control (namespace VidGrab): the members the capture
' screen sets and calls. No capture device driver is rebuilt: the control shows an empty picture,
' finds no devices, captures and records nothing, and makes and checks no licence key.

Namespace VidGrab

    Public Enum TASFDeinterlaceMode
        adm_NotInterlaced
    End Enum

    Public Enum TASFProfileVersion
        apv_ProfileVersion_8
    End Enum

    Public Enum TAero
        ae_Default
    End Enum

    Public Enum TApplicationPriority
        ap_default
    End Enum

    Public Enum TAspectRatio
        ar_Box
        ar_Stretch
    End Enum

    Public Enum TAudioChannelRenderMode
        avrm_Normal
    End Enum

    Public Enum TAudioFormat
        af_default
    End Enum

    Public Enum TAudioSource
        as_Default
    End Enum

    Public Enum TAutoFileName
        fn_Sequential
    End Enum

    Public Enum TCardinalDirection
        cd_SouthEast
    End Enum

    Public Enum TCompressionMode
        cm_NoCompression
    End Enum

    Public Enum TCompressionType
        ct_Video
    End Enum

    Public Enum TCursors
        cr_Default
        cr_HourGlass
    End Enum

    Public Enum TDVSize
        dv_Full
    End Enum

    Public Enum TDVVideoFormat
        dvf_DVSD
    End Enum

    Public Enum TDVVideoStandard
        dvs_Default
    End Enum

    Public Enum TDialog
        dlg_StreamConfig
        dlg_VideoDevice
    End Enum

    Public Enum TFileSort
        fs_TimeAsc
    End Enum

    ''' <summary>
    ''' CaptureFrameTo in this stub writes a BMP file only for fc_BmpFile and a JPEG file for every
    ''' other value, fc_TBitmap included; in the library, fc_TBitmap captures the frame to a bitmap
    ''' in memory instead of a file.
    ''' </summary>
    Public Enum TFrameCaptureDest
        fc_BmpFile
        fc_JpegFile
        fc_TBitmap
    End Enum

    Public Enum TFrameGrabber
        fg_BothStreams
    End Enum

    Public Enum TFrameGrabberRGBFormat
        fgf_Default
    End Enum

    Public Enum TJPEGPerformance
        jpBestQuality
    End Enum

    Public Enum TLogoLayout
        lg_Stretched
    End Enum

    Public Enum TMpegStreamType
        mpst_Default
    End Enum

    Public Enum TMultiplexedRole
        mr_NotMultiplexed
    End Enum

    Public Enum TNetworkStreaming
        ns_Disabled
    End Enum

    Public Enum TNetworkStreamingType
        nst_AudioVideoStreaming
    End Enum

    Public Enum TNotificationMethod
        nm_Thread
    End Enum

    Public Enum TRawSampleCaptureLocation
        rl_SourceFormat
    End Enum

    Public Enum TRecordingMethod
        rm_AVI
    End Enum

    Public Enum TRecordingSize
        rs_Default
    End Enum

    Public Enum TRecordingTimer
        rt_Disabled
    End Enum

    Public Enum TSyncPreview
        sp_Auto
    End Enum

    Public Enum TSynchronizationRole
        sr_Master
    End Enum

    Public Enum TTextOverlayAlign
        tf_Left
    End Enum

    Public Enum TThreadPriority
        tpNormal
    End Enum

    Public Enum TTunerInputType
        TunerInputCable
    End Enum

    Public Enum TTunerMode
        tm_TVTuner
    End Enum

    Public Enum TVideoDeinterlacing
        di_Disabled
    End Enum

    Public Enum TVideoRenderer
        vr_AutoSelect
    End Enum

    Public Enum TVideoRendererExternal
        vre_None
    End Enum

    Public Enum TVideoRotation
        rt_0_deg
    End Enum

    Public Enum TVideoSource
        vs_VideoCaptureDevice
    End Enum

    Public Enum TVuMeter
        vu_Disabled
    End Enum

    Public Enum TWebcamStillCaptureButton
        wb_Disabled
    End Enum

    Partial Public Class VideoGrabber

        ' Settings the designer writes; they are kept and change nothing, as there is no device.
        Public Property AdjustOverlayAspectRatio As Boolean
        Public Property AdjustPixelAspectRatio As Boolean
        Public Property Aero As TAero
        Public Property AnalogVideoStandard As Integer
        Public Property ApplicationPriority As TApplicationPriority
        Public Property ASFAudioBitRate As Integer
        Public Property ASFAudioChannels As Integer
        Public Property ASFDeinterlaceMode As TASFDeinterlaceMode
        Public Property ASFFixedFrameRate As Boolean
        Public Property ASFMediaServerPublishingPoint As String
        Public Property ASFMediaServerRemovePublishingPointAfterDisconnect As Boolean
        Public Property ASFMediaServerTemplatePublishingPoint As String
        Public Property ASFNetworkMaxUsers As Integer
        Public Property ASFNetworkPort As Integer
        Public Property ASFProfile As Integer
        Public Property ASFProfileFromCustomFile As String
        Public Property ASFProfileVersion As TASFProfileVersion
        Public Property ASFVideoBitRate As Integer
        Public Property ASFVideoFrameRate As Double
        Public Property ASFVideoHeight As Integer
        Public Property ASFVideoMaxKeyFrameSpacing As Integer
        Public Property ASFVideoQuality As Integer
        Public Property ASFVideoWidth As Integer
        Public Property AspectRatioToUse As Double
        Public Property AssociateAudioAndVideoDevices As Boolean
        Public Property AudioBalance As Integer
        Public Property AudioChannelRenderMode As TAudioChannelRenderMode
        Public Property AudioCompressor As Integer
        Public Property AudioDevice As Integer
        Public Property AudioDeviceRendering As Boolean
        Public Property AudioFormat As TAudioFormat
        Public Property AudioInput As Integer
        Public Property AudioInputBalance As Integer
        Public Property AudioInputLevel As Integer
        Public Property AudioInputMono As Boolean
        Public Property AudioPeakEvent As Boolean
        Public Property AudioRecording As Boolean
        Public Property AudioRenderer As Integer
        Public Property AudioSource As TAudioSource
        Public Property AudioStreamNumber As Integer
        Public Property AudioSyncAdjustment As Integer
        Public Property AudioSyncAdjustmentEnabled As Boolean
        Public Property AudioVolume As Integer
        Public Property AutoConnectRelatedPins As Boolean
        Public Property AutoFileName As TAutoFileName
        Public Property AutoFileNameMinDigits As Integer
        Public Property AutoFilePrefix As String
        Public Property AutoRefreshPreview As Boolean
        Public Property AutoStartPlayer As Boolean
        Public Property AVIDurationUpdated As Boolean
        Public Property AVIFormatOpenDML As Boolean
        Public Property AVIFormatOpenDMLCompatibilityIndex As Boolean
        Public Property BackgroundColor As Integer
        Public Property BufferCount As Integer
        Public Property BurstCount As Integer
        Public Property BurstInterval As Integer
        Public Property BurstMode As Boolean
        Public Property BurstType As TFrameCaptureDest
        Public Property BusyCursor As TCursors
        Public Property CameraControlSettings As Boolean
        Public Property CaptureFileExt As String
        Public Property ColorKey As Integer
        Public Property ColorKeyEnabled As Boolean
        Public Property CompressionMode As TCompressionMode
        Public Property CompressionType As TCompressionType
        Public Property Cropping_Enabled As Boolean
        Public Property Cropping_Height As Integer
        Public Property Cropping_Outbounds As Boolean
        Public Property Cropping_Width As Integer
        Public Property Cropping_X As Integer
        Public Property Cropping_Y As Integer
        Public Property Cropping_Zoom As Double
        Public Property Display_Active As Boolean
        Public Property Display_AlphaBlendEnabled As Boolean
        Public Property Display_AlphaBlendValue As Integer
        Public Property Display_AspectRatio As TAspectRatio
        Public Property Display_AutoSize As Boolean
        Public Property Display_Embedded As Boolean
        Public Property Display_FullScreen As Boolean
        Public Property Display_Height As Integer
        Public Property Display_Left As Integer
        Public Property Display_Monitor As Integer
        Public Property Display_MouseMovesWindow As Boolean
        Public Property Display_PanScanRatio As Integer
        Public Property Display_StayOnTop As Boolean
        Public Property Display_Top As Integer
        Public Property Display_TransparentColorEnabled As Boolean
        Public Property Display_TransparentColorValue As Integer
        Public Property Display_VideoPortEnabled As Boolean
        Public Property Display_Visible As Boolean
        Public Property Display_Width As Integer
        Public Property DoubleBuffered As Boolean
        Public Property DroppedFramesPollingInterval As Integer
        Public Property DualDisplay_Active As Boolean
        Public Property DualDisplay_AlphaBlendEnabled As Boolean
        Public Property DualDisplay_AlphaBlendValue As Integer
        Public Property DualDisplay_AspectRatio As TAspectRatio
        Public Property DualDisplay_AutoSize As Boolean
        Public Property DualDisplay_Embedded As Boolean
        Public Property DualDisplay_FullScreen As Boolean
        Public Property DualDisplay_Height As Integer
        Public Property DualDisplay_Left As Integer
        Public Property DualDisplay_Monitor As Integer
        Public Property DualDisplay_MouseMovesWindow As Boolean
        Public Property DualDisplay_PanScanRatio As Integer
        Public Property DualDisplay_StayOnTop As Boolean
        Public Property DualDisplay_Top As Integer
        Public Property DualDisplay_TransparentColorEnabled As Boolean
        Public Property DualDisplay_TransparentColorValue As Integer
        Public Property DualDisplay_VideoPortEnabled As Boolean
        Public Property DualDisplay_Visible As Boolean
        Public Property DualDisplay_Width As Integer
        Public Property DVDateTimeEnabled As Boolean
        Public Property DVDiscontinuityMinimumInterval As Integer
        Public Property DVDTitle As Integer
        Public Property DVEncoder_VideoFormat As TDVVideoFormat
        Public Property DVEncoder_VideoResolution As TDVSize
        Public Property DVEncoder_VideoStandard As TDVVideoStandard
        Public Property DVRecordingInNativeFormatSeparatesStreams As Boolean
        Public Property DVReduceFrameRate As Boolean
        Public Property DVRgb219 As Boolean
        Public Property DVTimeCodeEnabled As Boolean
        Public Property EventNotificationSynchrone As Boolean
        Public Property FixFlickerOrBlackCapture As Boolean
        Public Property FrameCaptureHeight As Integer
        Public Property FrameCaptureWidth As Integer
        Public Property FrameCaptureWithoutOverlay As Boolean
        Public Property FrameCaptureZoomSize As Integer
        Public Property FrameGrabber As TFrameGrabber
        Public Property FrameGrabberRGBFormat As TFrameGrabberRGBFormat
        Public Property FrameNumberStartsFromZero As Boolean
        Public Property FrameRate As Double
        Public Property HoldRecording As Boolean
        Public Property ImageOverlay_AlphaBlend As Boolean
        Public Property ImageOverlay_AlphaBlendValue As Integer
        Public Property ImageOverlay_ChromaKey As Boolean
        Public Property ImageOverlay_ChromaKeyLeewayPercent As Integer
        Public Property ImageOverlay_ChromaKeyRGBColor As Integer
        Public Property ImageOverlay_Height As Integer
        Public Property ImageOverlay_LeftLocation As Integer
        Public Property ImageOverlay_RotationAngle As Double
        Public Property ImageOverlay_StretchToVideoSize As Boolean
        Public Property ImageOverlay_TopLocation As Integer
        Public Property ImageOverlay_Transparent As Boolean
        Public Property ImageOverlay_TransparentColorValue As Integer
        Public Property ImageOverlay_UseTransparentColor As Boolean
        Public Property ImageOverlay_Width As Integer
        Public Property ImageOverlayEnabled As Boolean
        Public Property ImageOverlaySelector As Integer
        Public Property IPCameraURL As String
        Public Property JPEGPerformance As TJPEGPerformance
        Public Property JPEGProgressiveDisplay As Boolean
        Public Property JPEGQuality As Integer
        Public Property LicenseString As String
        Public Property LogoDisplayed As Boolean
        Public Property LogoLayout As TLogoLayout
        Public Property MixAudioSamples_CurrentSourceLevel As Integer
        Public Property MixAudioSamples_ExternalSourceLevel As Integer
        Public Property Mixer_MosaicColumns As Integer
        Public Property Mixer_MosaicLines As Integer
        Public Property MotionDetector_CompareBlue As Boolean
        Public Property MotionDetector_CompareGreen As Boolean
        Public Property MotionDetector_CompareRed As Boolean
        Public Property MotionDetector_Enabled As Boolean
        Public Property MotionDetector_GreyScale As Boolean
        Public Property MotionDetector_Grid As String
        Public Property MotionDetector_MaxDetectionsPerSecond As Double
        Public Property MotionDetector_ReduceCPULoad As Integer
        Public Property MotionDetector_ReduceVideoNoise As Boolean
        Public Property MotionDetector_Triggered As Boolean
        Public Property MouseWheelEventEnabled As Boolean
        Public Property MpegStreamType As TMpegStreamType
        Public Property MultiplexedInputEmulation As Boolean
        Public Property MultiplexedRole As TMultiplexedRole
        Public Property MultiplexedStabilizationDelay As Integer
        Public Property MultiplexedSwitchDelay As Integer
        Public Property Multiplexer As Integer
        Public Property MuteAudioRendering As Boolean
        Public Property NetworkStreaming As TNetworkStreaming
        Public Property NetworkStreamingType As TNetworkStreamingType
        Public Property NormalCursor As TCursors
        Public Property NotificationMethod As TNotificationMethod
        Public Property NotificationPriority As TThreadPriority
        Public Property NotificationSleepTime As Integer
        Public Property OverlayAfterTransform As Boolean
        Public Property PlayerAudioRendering As Boolean
        Public Property PlayerDuration As Integer
        Public Property PlayerDVSize As TDVSize
        Public Property PlayerFastSeekSpeedRatio As Integer
        Public Property PlayerFileName As String
        Public Property PlayerForcedCodec As String
        Public Property PlayerFramePosition As Integer
        Public Property PlayerRefreshPausedDisplay As Boolean
        Public Property PlayerRefreshPausedDisplayFrameRate As Double
        Public Property PlayerSpeedRatio As Double
        Public Property PlayerTimePosition As Integer
        Public Property PlayerTrackBarSynchrone As Boolean
        Public Property PlaylistIndex As Integer
        Public Property PreallocCapFileCopiedAfterRecording As Boolean
        Public Property PreallocCapFileEnabled As Boolean
        Public Property PreallocCapFileName As String
        Public Property PreallocCapFileSizeInMB As Integer
        Public Property PreviewZoomSize As Integer
        Public Property QuickDeviceInitialization As Boolean
        Public Property RawAudioSampleCapture As Boolean
        Public Property RawCaptureAsyncEvent As Boolean
        Public Property RawSampleCaptureLocation As TRawSampleCaptureLocation
        Public Property RawVideoSampleCapture As Boolean
        Public Property RecordingAudioBitRate As Integer
        Public Property RecordingBacktimedFramesCount As Integer
        Public Property RecordingCanPause As Boolean
        Public Property RecordingFileName As String
        Public Property RecordingInNativeFormat As Boolean
        Public Property RecordingMethod As TRecordingMethod
        Public Property RecordingOnMotion_Enabled As Boolean
        Public Property RecordingOnMotion_MotionThreshold As Double
        Public Property RecordingOnMotion_NoMotionPauseDelayMs As Integer
        Public Property RecordingPauseCreatesNewFile As Boolean
        Public Property RecordingSize As TRecordingSize
        Public Property RecordingTimer As TRecordingTimer
        Public Property RecordingTimerInterval As Integer
        Public Property RecordingVideoBitRate As Integer
        Public Property Reencoding_IncludeAudioStream As Boolean
        Public Property Reencoding_IncludeVideoStream As Boolean
        Public Property Reencoding_Method As TRecordingMethod
        Public Property Reencoding_NewVideoClip As String
        Public Property Reencoding_SourceVideoClip As String
        Public Property Reencoding_StartFrame As Integer
        Public Property Reencoding_StartTime As Integer
        Public Property Reencoding_StopFrame As Integer
        Public Property Reencoding_StopTime As Integer
        Public Property Reencoding_UseAudioCompressor As Boolean
        Public Property Reencoding_UseFrameGrabber As Boolean
        Public Property Reencoding_UseVideoCompressor As Boolean
        Public Property Reencoding_WMVOutput As Boolean
        Public Property ScreenRecordingLayeredWindows As Boolean
        Public Property ScreenRecordingMonitor As Integer
        Public Property ScreenRecordingNonVisibleWindows As Boolean
        Public Property ScreenRecordingThroughClipboard As Boolean
        Public Property ScreenRecordingWithCursor As Boolean
        Public Property SendToDV_DeviceIndex As Integer
        Public Property SpeakerBalance As Integer
        Public Property SpeakerControl As Boolean
        Public Property SpeakerVolume As Integer
        Public Property StoragePath As String
        Public Property StoreDeviceSettingsInRegistry As Boolean
        Public Property SyncCommands As Boolean
        Public Property SynchronizationRole As TSynchronizationRole
        Public Property Synchronized As Boolean
        Public Property SyncPreview As TSyncPreview
        Public Property TextOverlay_Align As TTextOverlayAlign
        Public Property TextOverlay_BkColor As Integer
        Public Property TextOverlay_Enabled As Boolean
        Public Property TextOverlay_Font As Integer
        Public Property TextOverlay_FontColor As Integer
        Public Property TextOverlay_Left As Integer
        Public Property TextOverlay_Right As Integer
        Public Property TextOverlay_Scrolling As Boolean
        Public Property TextOverlay_ScrollingSpeed As Integer
        Public Property TextOverlay_Selector As Integer
        Public Property TextOverlay_Shadow As Boolean
        Public Property TextOverlay_ShadowColor As Integer
        Public Property TextOverlay_ShadowDirection As TCardinalDirection
        Public Property TextOverlay_String As String
        Public Property TextOverlay_Top As Integer
        Public Property TextOverlay_Transparent As Boolean
        Public Property ThirdPartyDeinterlacer As String
        Public Property TranslateMouseCoordinates As Boolean
        Public Property TunerFrequency As Integer
        Public Property TunerMode As TTunerMode
        Public Property TVChannel As Integer
        Public Property TVCountryCode As Integer
        Public Property TVTunerInputType As TTunerInputType
        Public Property TVUseFrequencyOverrides As Boolean
        Public Property UseClock As Boolean
        Public Property VCRHorizontalLocking As Boolean
        Public Property Version As String
        Public Property VideoCompression_DataRate As Integer
        Public Property VideoCompression_KeyFrameRate As Integer
        Public Property VideoCompression_PFramesPerKeyFrame As Integer
        Public Property VideoCompression_Quality As Double
        Public Property VideoCompression_WindowSize As Integer
        Public Property VideoCompressor As Integer
        Public Property VideoControlSettings As Boolean
        Public Property VideoCursor As TCursors
        ''' <summary>
        ''' In this stub this is only a stored number: the constructor sets it to -1, and
        ''' StartPreview only shows it in the status text. In the library it selects which entry of
        ''' VideoDevices is opened; here VideoDevices is empty, so no value selects a device.
        ''' </summary>
        Public Property VideoDevice As Integer
        Public Property VideoFormat As Integer
        Public Property VideoFromImages_BitmapsSortedBy As TFileSort
        Public Property VideoFromImages_RepeatIndefinitely As Boolean
        Public Property VideoFromImages_SourceDirectory As String
        Public Property VideoFromImages_TemporaryFile As String
        ''' <summary>
        ''' This is also only stored here and shown in the status text by StartPreview; the library
        ''' uses it to pick an entry of VideoInputs for the chosen device.
        ''' </summary>
        Public Property VideoInput As Integer
        Public Property VideoProcessing_Brightness As Integer
        Public Property VideoProcessing_Contrast As Integer
        Public Property VideoProcessing_Deinterlacing As TVideoDeinterlacing
        Public Property VideoProcessing_FlipHorizontal As Boolean
        Public Property VideoProcessing_FlipVertical As Boolean
        Public Property VideoProcessing_GrayScale As Boolean
        Public Property VideoProcessing_Hue As Integer
        Public Property VideoProcessing_InvertColors As Boolean
        Public Property VideoProcessing_Pixellization As Integer
        Public Property VideoProcessing_Rotation As TVideoRotation
        Public Property VideoProcessing_RotationCustomAngle As Double
        Public Property VideoProcessing_Saturation As Integer
        Public Property VideoQualitySettings As Boolean
        Public Property VideoRenderer As TVideoRenderer
        Public Property VideoRendererExternal As TVideoRendererExternal
        Public Property VideoRendererExternalIndex As Integer
        Public Property VideoSize As Integer
        Public Property VideoSource As TVideoSource
        Public Property VideoSource_FileOrURL As String
        Public Property VideoSource_FileOrURL_StartTime As Integer
        Public Property VideoSource_FileOrURL_StopTime As Integer
        Public Property VideoSubtype As Integer
        Public Property VideoVisibleWhenStopped As Boolean
        Public Property VirtualAudioStreamControl As Integer
        Public Property VirtualVideoStreamControl As Integer
        Public Property VuMeter As TVuMeter
        Public Property WebcamStillCaptureButton As TWebcamStillCaptureButton
        Public Property ZoomCoeff As Integer
        Public Property ZoomXCenter As Integer
        Public Property ZoomYCenter As Integer

    End Class

End Namespace
