' Turns the form's window into a DWM glass surface while desktop composition is on, and also acts
' as a small playback controller for the player held by mainform. At Load the designer background
' image and colour are saved, glass is extended over the whole client area, and the current
' composition state is recorded. A hidden HookWindow receives the DWM broadcast messages; each one
' is compared against the recorded state to raise AeroEffectEnabled or AeroEffectDisabled, and the
' form's own handlers then reapply glass or restore the saved look. Labels registered with
' ShowLabel are hidden under glass and their text is painted with a glow by DrawTextGlow on every
' Paint.
Imports Microsoft.Win32
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.VisualStyles
Public Class AeroForm

#Region "Fields"

    ''' <summary>
    ''' Background image captured at Load, before ResetAeroGlass clears it, so that
    ''' AeroEffectDisabled can put it back.
    ''' </summary>
    Private RealBackGroundImage As Image
    ''' <summary>
    ''' The form's own background colour, which glass replaces with black.
    ''' </summary>
    Private RealBackColor As Color
    ''' <summary>
    ''' When False the Aero events still fire, but the form's own handlers leave the background
    ''' image and colour untouched.
    ''' </summary>
    <Category("Aero")> _
    <Description("Is Automatical change AeroBackgound to True when Aero is Enable?")> _
    <DefaultValue(True)> _
    Public Property AutoAeroChange As Boolean = True
    ''' <summary>
    ''' Last composition state seen. WindowListener_MessageArrived compares it with the live state
    ''' so that only transitions raise events.
    ''' </summary>
    Private IsGlassEnabled As Boolean

    ''' <summary>
    ''' Restores the image saved at Load, which may be Nothing, and the colour saved with it.
    ''' </summary>
    Private Sub AeroForm_AeroEffectDisabled(sender As Object, e As System.EventArgs) Handles Me.AeroEffectDisabled
        ' In the designer nothing is changed, so properties set there are not overwritten.
        If Me.DesignMode = True Then Exit Sub

        If AutoAeroChange = True Then
            Me.BackgroundImage = RealBackGroundImage
            Me.BackColor = RealBackColor
        End If
    End Sub

    Private Sub AeroForm_AeroEffectEnabled(sender As Object, e As System.EventArgs) Handles Me.AeroEffectEnabled
        If Me.DesignMode = True Then Exit Sub

        ' ResetAeroGlass checks composition again and does nothing if it is already off by the
        ' time this runs.
        If AutoAeroChange = True Then
            ResetAeroGlass()
        End If
    End Sub

#End Region

#Region "Aero Properties And Events"

    <Category("Aero")> _
    <Description("Is Aero Glass Enabled?")> _
    <DefaultValue(True)> _
    Public Property AeroEnabled() As Boolean
        Get
            ' A major version below 6 predates DWM, so False is returned without calling into
            ' dwmapi.dll, which is not present there.
            If Environment.OSVersion.Version.Major < 6 Then Return False
            Dim bIsEnabled As Boolean
            ' The Sub declaration drops the HRESULT, so the result is whatever the call wrote into
            ' a flag that starts as False.
            AeroAPIs.DwmIsCompositionEnabled(bIsEnabled)
            Return bIsEnabled
        End Get
        Set(ByVal value As Boolean)
            ' The getter reads live state rather than a stored value, so a refused request is
            ' visible through AeroEnabled.
            If Me.DesignMode = True Then Exit Property
            Try
                ' PreserveSig False turns a failing HRESULT into an exception, and the exception
                ' is discarded here.
                AeroAPIs.DwmEnableComposition(value)
            Catch ex As Exception

            End Try
        End Set
    End Property
    ''' <summary>
    ''' Passed as iGlowSize to DrawThemeTextEx in DrawTextGlow.
    ''' </summary>
    <Category("Aero")> _
    <DefaultValue(9)> _
    <Description("Sets Labels Glow Value.")> _
    Public Property GlowValue As Integer = 9

    ''' <summary>
    ''' At Load only Me.Controls itself is scanned, so labels placed inside panels or other
    ''' containers are not registered.
    ''' </summary>
    <Category("Aero")> _
    <Description("Is Automatical call ShowLabel for Labels?" + vbCrLf + "It can be slow in big forms.")> _
       <DefaultValue(True)> _
    Public Property AutoShowLabels As Boolean = True

    <Category("Aero")> _
    <Description("Current Aero Color.")> _
    Public Shared ReadOnly Property CurrentAeroColor() As Color
        Get
            ' The DWORD comes back as a signed Integer. Going through Long and decimal text keeps
            ' the same 32 bits, and FromArgb reads the top byte as alpha: &H80FF0000, read as
            ' -2130771968, gives alpha 128, red 255, green 0, blue 0.
            Dim col = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\DWM", "ColorizationColor", "00000000")
            Return Color.FromArgb(Convert.ToInt32(CLng(col.ToString), 10))
        End Get
    End Property

    <Category("Aero"), Description("Aero Glass Enabled."), DefaultValue(True)> _
    Public Property AeroGlassEnabled() As Boolean
        Get
            Dim act As Object
            act = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\DWM", "ColorizationOpaqueBlend", "00000001")
            ' The comparison is late bound. A stored 0 means opaque blend is off, reported as
            ' glass on; the default text "00000001" compares as 1 and gives False.
            If act = 0 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Dim val As String
            If value = True Then
                val = "00000000"
            Else
                val = "00000001"
            End If
            ' The setter is the inverse of the getter: True stores 0 and False stores 1, both
            ' written as DWORD values.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\DWM", "ColorizationOpaqueBlend", val, RegistryValueKind.DWord)
        End Set
    End Property

    <Category("Aero")> _
    <Description("Occurs when Areo Turn on.")> _
    Public Event AeroEffectEnabled(ByVal sender As Object, ByVal e As EventArgs)

    <Category("Aero")> _
    <Description("Occurs when Areo Turn off.")> _
    Public Event AeroEffectDisabled(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' Raised only from WindowListener_ColorChanged, with the colour and opaque-blend flag read
    ''' from the registry at that moment.
    ''' </summary>
    <Category("Aero")> _
    <Description("Occurs when Aero Color changed.")> _
    Public Event AeroColorOrGlassChanged(ByVal Sender As Object, ByVal NewColor As Color, ByVal GlassEnabled As Boolean)

#End Region

    ''' <summary>
    ''' Created together with the form. It owns a separate hidden window, so it receives DWM
    ''' broadcasts regardless of the form's own handle.
    ''' </summary>
    Private WithEvents WindowListener As New HookWindow

    Private Sub WindowListener_ColorChanged() Handles WindowListener.ColorChanged
        ' Both values are read again with the same conversions as CurrentAeroColor and
        ' AeroGlassEnabled, in two separate registry reads.
        Dim col = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\DWM", "ColorizationColor", "00000000")
        Dim NewColor = Color.FromArgb(Convert.ToInt32(CLng(col.ToString), 10))
        Dim act As Object
        act = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\DWM", "ColorizationOpaqueBlend", "00000001")

        Dim GlassEnabled As Boolean
        If act = 0 Then
            GlassEnabled = True
        Else
            GlassEnabled = False
        End If
        RaiseEvent AeroColorOrGlassChanged(Me, NewColor, GlassEnabled)
    End Sub

    ''' <summary>
    ''' Events fire only on a change of state. IsGlassEnabled is set at Load to the state the glass
    ''' was set up for, so composition turning off after Load raises AeroEffectDisabled.
    ''' </summary>
    Private Sub WindowListener_MessageArrived(ByVal sender As Object, ByVal e As EventArgs) Handles WindowListener.MessageArrived
        ' Both composition-related messages arrive here. The state is queried afresh rather than
        ' taken from the message.
        Dim IsEnabled As Boolean = AeroEnabled

        If IsEnabled AndAlso Not IsGlassEnabled Then
            RaiseEvent AeroEffectEnabled(Me, New EventArgs())
        ElseIf Not IsEnabled AndAlso IsGlassEnabled Then
            RaiseEvent AeroEffectDisabled(Me, New EventArgs())
        End If

        ' The state is stored even when it has not changed, so repeated messages reporting the
        ' same state raise nothing.
        IsGlassEnabled = IsEnabled
    End Sub

    Public Sub ResetAeroGlass()
        ' With composition off this returns before touching the background, leaving the current
        ' image and colour in place.
        If AeroEnabled = False Then Exit Sub
        Me.BackgroundImage = Nothing
        Dim marg As New AeroAPIs.MARGINS
        ' Margins of -1 on every side extend the frame over the whole client area as one sheet of
        ' glass.
        marg.Left = -1
        marg.Right = -1
        marg.Top = -1
        marg.Bottom = -1
        AeroAPIs.DwmExtendFrameIntoClientArea(Me.Handle, marg)
        ' GDI black has zero alpha, so black-painted client pixels show as glass.
        Me.BackColor = Color.Black
    End Sub

    ''' <summary>
    ''' Each margin is the distance from a form client edge to the matching control client edge,
    ''' plus InValue. For a form client spanning screen x 100 to 500 and a control spanning 120 to
    ''' 480, InValue 3 gives Left = 120-100+3 = 23 and Right = 500-480+3 = 23. Glass therefore
    ''' reaches 3 pixels into the control.
    ''' </summary>
    Public Sub ExceptFromAero(ByVal Control As Control, Optional ByVal InValue As Integer = 3)
        If AeroEnabled = False Then Exit Sub
        Me.BackgroundImage = Nothing
        Dim X As Rectangle = Me.RectangleToScreen(Me.ClientRectangle)
        Dim Y As Rectangle = Control.RectangleToScreen(Control.ClientRectangle)
        Dim marg As New AeroAPIs.MARGINS
        marg.Left = Y.Left - X.Left + InValue
        marg.Right = X.Right - Y.Right + InValue
        marg.Top = Y.Top - X.Top + InValue
        marg.Bottom = X.Bottom - Y.Bottom + InValue


        AeroAPIs.DwmExtendFrameIntoClientArea(Me.Handle, marg)

        Me.BackColor = Color.Black
    End Sub

    ''' <summary>
    ''' Text is drawn into an off-screen 32-bit DIB that is 30 pixels larger than bounds in each
    ''' dimension, then copied so that it sits 15 pixels up and left of bounds. For bounds at 10,20
    ''' sized 100x20, the buffer is 130x50 and lands at -5,5. With the default centred flags the
    ''' text stays where the label had it; left- or top-aligned flags shift it 15 pixels.
    ''' </summary>
    Public Sub DrawTextGlow(ByVal Graphics As Graphics, ByVal text As String, ByVal fnt As Font, ByVal bounds As Rectangle, ByVal Clr As Color, ByVal flags As TextFormatFlags)
        Dim hOldBmp As IntPtr = IntPtr.Zero
        Dim hOldFont As IntPtr = IntPtr.Zero
        ' The Graphics is locked from GetHdc until ReleaseHdc in Finally, so no GDI+ drawing may
        ' use it in between.
        Dim hDC As IntPtr = Graphics.GetHdc()
        Dim hPaintDC As IntPtr = AeroAPIs.CreateCompatibleDC(hDC)
        Dim bi As AeroAPIs.BITMAPINFO = New AeroAPIs.BITMAPINFO()
        Dim rcPaint As AeroAPIs.RECT = New AeroAPIs.RECT()
        ' Destination rectangle in the form's coordinates, padded by 15 pixels on every side.
        Dim rcPaint2 As AeroAPIs.RECT = New AeroAPIs.RECT(bounds.Left - 15, bounds.Top - 15, bounds.Right + 15, bounds.Bottom + 15)
        rcPaint.Right = bounds.Right - bounds.Left + 30
        rcPaint.Bottom = bounds.Bottom - bounds.Top + 30
        ' ToHfont creates a GDI font owned by this method; it is deleted in Finally.
        Dim hFont As IntPtr = fnt.ToHfont()
        Dim pbuffer As IntPtr = IntPtr.Zero

        Try
            ' This constructor throws when visual styles are unavailable; nothing is then drawn,
            ' and Finally still releases the HDC and deletes the objects.
            Dim renderer As New VisualStyleRenderer(VisualStyleElement.Window.Caption.Active)

            ' get bitmap compatible with the screen DC
            bi.bmiHeader.biSize = Marshal.SizeOf(bi.bmiHeader)
            bi.bmiHeader.biWidth = bounds.Width + 30
            ' A negative height makes the DIB top-down, so row 0 is the top, matching rcPaint's
            ' origin.
            bi.bmiHeader.biHeight = -bounds.Height - 30
            bi.bmiHeader.biPlanes = 1
            bi.bmiHeader.biBitCount = 32

            ' Despite its name, pbuffer holds the bitmap handle. Passing 0 for ppvBits means no
            ' pointer to the pixel bits is returned.
            pbuffer = AeroAPIs.CreateDIBSection(hDC, bi, 0, 0, IntPtr.Zero, 0)

            ' select bitmap into the DC
            hOldBmp = AeroAPIs.SelectObject(hPaintDC, pbuffer)
            ' The objects previously selected are kept so they can be put back before the DC and
            ' the new objects are deleted.
            hOldFont = AeroAPIs.SelectObject(hPaintDC, hFont)

            ' draw manually
            Dim dttOpts As New AeroAPIs.S_DTTOPTS()

            dttOpts.dwSize = Marshal.SizeOf(dttOpts)
            ' Without DTT_GLOWSIZE the iGlowSize value is ignored.
            dttOpts.dwFlags = AeroAPIs.DTT_GLOWSIZE Or AeroAPIs.DTT_COMPOSITED Or AeroAPIs.DTT_TEXTCOLOR
            ' ToWin32 gives a COLORREF laid out as 0x00BBGGRR; for example, Color.Red becomes
            ' &HFF.
            dttOpts.crText = ColorTranslator.ToWin32(Clr)
            dttOpts.iGlowSize = GlowValue
            ' Part and state 0 with a count of -1 make the API measure the null-terminated text
            ' itself.
            AeroAPIs.DrawThemeTextEx(renderer.Handle, hPaintDC, 0, 0, text, -1, flags, rcPaint, dttOpts)

            ' use BitBlt
            AeroAPIs.BitBlt(hDC, rcPaint2.Left, rcPaint2.Top, rcPaint2.Right - rcPaint2.Left, rcPaint2.Bottom - rcPaint2.Top, hPaintDC, 0, 0, AeroAPIs.SRCCOPY)
        Catch ex As Exception

        Finally
            ' The originals are reselected first, because GDI objects still selected into a DC
            ' must not be deleted.
            AeroAPIs.SelectObject(hPaintDC, hOldFont)
            AeroAPIs.SelectObject(hPaintDC, hOldBmp)

            AeroAPIs.DeleteDC(hPaintDC)

            AeroAPIs.DeleteObject(hFont)
            AeroAPIs.DeleteObject(pbuffer)

            ' Released last so the Graphics can be used again by the rest of the Paint handler.
            Graphics.ReleaseHdc(hDC)
        End Try
    End Sub

    Public Sub ShowLabel(ByVal Label As Label)
        ' The array grows by one on each call, and there is no duplicate check, so a label
        ' registered twice is drawn twice.
        Array.Resize(Labels, Labels.Length + 1)
        Labels(Labels.Length - 1) = Label
    End Sub
    ''' <summary>
    ''' Starts empty rather than Nothing, so Paint's loops and Array.Resize work before any label is
    ''' registered.
    ''' </summary>
    Private Labels() As Label = {}
    ''' <summary>
    ''' The default centres text both ways on one line and shows &amp; literally.
    ''' </summary>
    Public Property TextDrawAlign As TextFormatFlags = TextFormatFlags.HorizontalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.NoPrefix Or TextFormatFlags.VerticalCenter

    ''' <summary>
    ''' Listed labels are hidden and their text is drawn directly on the form with a glow on every
    ''' paint. Once composition is off, they show again.
    ''' </summary>
    Private Sub AeroForm_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If AeroEnabled = False Then
            For Each lbl As Label In Labels
                lbl.Visible = True
            Next
            Exit Sub
        End If
        For Each lbl As Label In Labels
            ' Labels are hidden again on every paint, so any other code that makes one visible is
            ' overridden while glass is on.
            lbl.Visible = False
            ' lbl.Bounds is in the parent's coordinates, which match the form's only for labels
            ' placed directly on the form.
            DrawTextGlow(e.Graphics, lbl.Text, lbl.Font, lbl.Bounds, lbl.ForeColor, Me.TextDrawAlign)
        Next
    End Sub

    ''' <summary>
    ''' The order matters: the image and colour must be saved before ResetAeroGlass replaces them,
    ''' and IsGlassEnabled is taken after the glass is set up.
    ''' </summary>
    Private Sub AeroForm_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        RealBackGroundImage = Me.BackgroundImage
        RealBackColor = Me.BackColor
        ResetAeroGlass()
        IsGlassEnabled = AeroEnabled
        If Me.AutoShowLabels = True Then
            For Each obj In Me.Controls
                ' obj is typed Object; it is converted to Label late, when ShowLabel is called.
                If TypeOf obj Is Label Then ShowLabel(obj)
            Next
        End If
        Timer1.Enabled = True
        ' TopMost follows the KeepMiniOnTop user setting each time the form loads.
        If My.Settings.KeepMiniOnTop = True Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If
    End Sub

    Private Sub AeroForm_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing this form brings mainform back; the close itself is not cancelled.
        mainform.Show()
    End Sub

    Private Sub playpause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles playpause.Click
        ' Playing pauses, and every other state, including ones not listed, starts playback.
        If mainform.tit.playState = WMPLib.WMPPlayState.wmppsPlaying Then
            mainform.tit.Ctlcontrols.pause()
        ElseIf mainform.tit.playState = WMPLib.WMPPlayState.wmppsPaused Then
            mainform.tit.Ctlcontrols.play()
        ElseIf mainform.tit.playState = WMPLib.WMPPlayState.wmppsStopped Then
            mainform.tit.Ctlcontrols.play()
        Else
            mainform.tit.Ctlcontrols.play()
        End If

        ' The play image is shown for Paused, Stopped and Ready; Playing, and a transitional state
        ' read right after play() while playback starts, show the pause image.
        If mainform.tit.playState = WMPLib.WMPPlayState.wmppsPlaying Then
            playpause.BackgroundImage = My.Resources._1351883728_media_pause
        ElseIf mainform.tit.playState = WMPLib.WMPPlayState.wmppsPaused Then
            playpause.BackgroundImage = My.Resources._1351883752_media_play
        ElseIf mainform.tit.playState = WMPLib.WMPPlayState.wmppsStopped Then
            playpause.BackgroundImage = My.Resources._1351883752_media_play
        ElseIf mainform.tit.playState = WMPLib.WMPPlayState.wmppsReady Then
            playpause.BackgroundImage = My.Resources._1351883752_media_play
        Else
            playpause.BackgroundImage = My.Resources._1351883728_media_pause
        End If
    End Sub

    Private Sub rw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rw.Click
        ' These buttons only forward the commands to mainform's player controls.
        mainform.tit.Ctlcontrols.fastReverse()
    End Sub

    Private Sub ff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ff.Click
        mainform.tit.Ctlcontrols.fastForward()
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Opens the t_playlist form.
        t_playlist.Show()
    End Sub

    ''' <summary>
    ''' Used to catch window messages from current window
    ''' </summary>
    Class HookWindow
        Inherits NativeWindow

        Public Event MessageArrived(ByVal sender As Object, ByVal e As EventArgs)
        Public Event ColorChanged()

        ''' <summary>
        ''' Constants for the DWM broadcast messages: composition change, non-client rendering
        ''' change, and colorization colour change.
        ''' </summary>
        Private Const WM_DWMCOMPOSITIONCHANGED As Integer = &H31E
        Private Const WM_DWMNCRENDERINGCHANGED As Integer = &H31F
        Private Const WM_DWMCOLORIZATIONCOLORCHANGED As Integer = &H320

        ''' <summary>
        ''' An empty CreateParams gives an invisible top-level window with no parent, which is what
        ''' lets it receive messages sent to all top-level windows. Its caption is set empty, as some
        ''' window systems refuse a window with no caption at all.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Dim cp As New CreateParams()
            cp.Caption = ""
            Me.CreateHandle(cp)
        End Sub

        Protected Overrides Sub WndProc(ByRef m As Message)
            ' Composition and non-client rendering changes both go to MessageArrived; colour
            ' changes are raised separately.
            If m.Msg = WM_DWMCOMPOSITIONCHANGED Or _
                m.Msg = WM_DWMNCRENDERINGCHANGED Then
                RaiseEvent MessageArrived(Me, New EventArgs())
            End If
            If m.Msg = WM_DWMCOLORIZATIONCOLORCHANGED Then
                RaiseEvent ColorChanged()
            End If
            ' Every message, handled or not, is still passed on for default processing.
            MyBase.WndProc(m)
        End Sub

    End Class

    ''' <summary>
    ''' Collection of API's used by the form
    ''' </summary>
    Public Class AeroAPIs

        ''' <summary>
        ''' SYSTEM fields
        ''' </summary>
        Public Const DTT_COMPOSITED As Integer = &H2000 ' Draws text with antialiased alpha (needs a DIB section)
        Public Const DTT_GLOWSIZE As Integer = &H800 ' iGlowSize has been specified
        Public Const DTT_TEXTCOLOR As Integer = 1
        ''' <summary>
        ''' Raster operation that copies the source pixels straight to the destination.
        ''' </summary>
        Public Const SRCCOPY As Integer = &HCC0020
        ''' <summary>
        ''' Used only by the AeroAPIs.HookWindow listener below.
        ''' </summary>
        Public Const WM_SYSCOLORCHANGE As Integer = &H15

#Region "API Declarations"
        ''' <summary>
        ''' The dwmapi entries marked PreserveSig False throw on a failing HRESULT instead of
        ''' returning it.
        ''' </summary>
        <DllImport("dwmapi.dll", EntryPoint:="DwmEnableComposition", PreserveSig:=False)> _
        Public Shared Function DwmEnableComposition(ByVal bEnable As Boolean) As Object
        End Function

        <DllImport("dwmapi.dll", EntryPoint:="DwmEnableBlurBehindWindow", PreserveSig:=False)> _
        Public Shared Function DwmEnableBlurBehindWindow(ByVal hWnd As IntPtr, ByVal pBlurBehind As Dwm_BlurBehind) As Integer
        End Function

        <DllImport("dwmapi.dll", EntryPoint:="DwmGetColorizationColor", PreserveSig:=False)> _
        Public Shared Function DwmGetColorizationColor(ByVal pcrColorization As Integer, <MarshalAs(UnmanagedType.Bool)> ByVal pfOpaqueBlend As Boolean) As Object
        End Function

        <DllImport("dwmapi.dll", EntryPoint:="DwmRegisterThumbnail", PreserveSig:=False)> _
        Public Shared Function DwmRegisterThumbnail(ByVal dest As IntPtr, ByVal source As IntPtr) As IntPtr
        End Function

        <DllImport("dwmapi.dll", EntryPoint:="DwmUnregisterThumbnail", PreserveSig:=False)> _
        Public Shared Function DwmUnregisterThumbnail(ByVal hThumbnail As IntPtr) As Object
        End Function

        <DllImport("dwmapi.dll", EntryPoint:="DwmUpdateThumbnailProperties", PreserveSig:=False)> _
        Public Shared Function DwmUpdateThumbnailProperties(ByVal hThumbnail As IntPtr, ByVal props As Dwm_ThumbnailProperties) As Object
        End Function

        <DllImport("dwmapi.dll", EntryPoint:="DwmQueryThumbnailSourceSize", PreserveSig:=False)> _
        Public Shared Function DwmQueryThumbnailSourceSize(ByVal hThumbnail As IntPtr, ByVal size As Size) As Object
        End Function

        ''' <summary>
        ''' BITMAPINFO is passed ByRef, so the structure is marshalled by address, as the native
        ''' call expects.
        ''' </summary>
        <DllImport("gdi32.dll", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
        Public Shared Function CreateDIBSection(ByVal hdc As IntPtr, ByRef pbmi As BITMAPINFO, ByVal iUsage As UInteger, ByVal ppvBits As Integer, ByVal hSection As IntPtr, ByVal dwOffset As UInteger) As IntPtr
        End Function

        <DllImport("gdi32.dll", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
        Public Shared Function CreateCompatibleDC(ByVal hDC As IntPtr) As IntPtr
        End Function

        <DllImport("gdi32.dll", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
        Public Shared Function SelectObject(ByVal hDC As IntPtr, ByVal hObject As IntPtr) As IntPtr
        End Function

        <DllImport("gdi32.dll", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
        Public Shared Function DeleteObject(ByVal hObject As IntPtr) As Boolean
        End Function

        <DllImport("gdi32.dll", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
        Public Shared Function DeleteDC(ByVal hdc As IntPtr) As Boolean
        End Function

        <DllImport("gdi32.dll", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
        Public Shared Function BitBlt(ByVal hdc As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Boolean
        End Function

        ''' <summary>
        ''' Returns the HRESULT as an Integer; the callers in this form ignore it.
        ''' </summary>
        <DllImport("dwmapi.dll", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
        Public Shared Function DwmExtendFrameIntoClientArea(ByVal hWnd As IntPtr, ByRef margins As MARGINS) As Integer
        End Function

        <DllImport("dwmapi.dll", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
        Public Shared Sub DwmIsCompositionEnabled(ByRef IsIt As Boolean)
        End Sub

        ''' <summary>
        ''' Unicode marshalling passes the String as UTF-16, and ExactSpelling uses the entry name
        ''' as written, with no suffix added.
        ''' </summary>
        <DllImport("UxTheme.dll", CharSet:=CharSet.Unicode, SetLastError:=True, ExactSpelling:=True)> _
        Public Shared Function DrawThemeTextEx(ByVal hTheme As IntPtr, ByVal hdc As IntPtr, ByVal iPartId As Integer, ByVal iStateId As Integer, ByVal text As String, ByVal iCharCount As Integer, ByVal dwFlags As Integer, ByRef pRect As RECT, ByRef pOptions As S_DTTOPTS) As Integer
        End Function
#End Region

        ''' <summary>
        ''' Field order Left, Top, Right, Bottom matches the Win32 RECT layout. Dim fields in a
        ''' Structure are Public.
        ''' </summary>
        Public Structure RECT
            Public Sub New(iLeft As Integer, iTop As Integer, iRight As Integer, iBottom As Integer)
                Left = iLeft
                Top = iTop
                Right = iRight
                Bottom = iBottom
            End Sub

            Dim Left As Integer
            Dim Top As Integer
            Dim Right As Integer
            Dim Bottom As Integer
        End Structure

        ''' <summary>
        ''' A separate listener that raises MessageArrived on WM_SYSCOLORCHANGE. Inside AeroForm,
        ''' the WindowListener field resolves to the outer HookWindow, not this one.
        ''' </summary>
        Public Class HookWindow
            Inherits NativeWindow
            Public Event MessageArrived(ByVal sender As Object, ByVal e As EventArgs)

            Public Sub New()
                MyBase.New()
                Dim cp As New CreateParams()
                Me.CreateHandle(cp)
            End Sub

            Protected Overrides Sub WndProc(ByRef m As Message)
                If m.Msg = WM_SYSCOLORCHANGE Then
                    RaiseEvent MessageArrived(Me, New EventArgs())
                End If
                MyBase.WndProc(m)
            End Sub
        End Class

        ''' <summary>
        ''' Holds a single RGBQUAD. A 32-bit DIB with biCompression 0 reads no colour table.
        ''' </summary>
        Public Structure BITMAPINFO
            Public bmiHeader As BITMAPINFOHEADER
            Public bmiColors As RGBQUAD
        End Structure

        Public Structure BITMAPINFOHEADER
            Public biSize As Integer
            Public biWidth As Integer
            Public biHeight As Integer
            Public biPlanes As Short
            Public biBitCount As Short
            Public biCompression As Integer
            Public biSizeImage As Integer
            Public biXPelsPerMeter As Integer
            Public biYPelsPerMeter As Integer
            Public biClrUsed As Integer
            Public biClrImportant As Integer
        End Structure

        Public Structure Dwm_BlurBehind
            Public dwFlags As ULong
            <MarshalAs(UnmanagedType.Bool)> Public fEnable As Boolean
            Public hRegionBlur As IntPtr
            <MarshalAs(UnmanagedType.Bool)> Public fTransitionOnMaximized As Boolean

            ''' <summary>
            ''' Bits for dwFlags, marking which of the other fields are set.
            ''' </summary>
            Public Const DWM_BB_ENABLE As UInteger = &H1   ' fEnable has been specified
            Public Const DWM_BB_BLURREGION As UInteger = &H2 ' hRgnBlur has been specified
            Public Const DWM_BB_TRANSITIONONMAXIMIZED As UInteger = &H4 ' fTransitionOnMaximized has been specified
        End Structure

        Public Structure Dwm_ThumbnailProperties
            Public dwFlags As ULong
            Public rcDestination As RECT
            Public rcSource As RECT
            Public opacity As Byte
            <MarshalAs(UnmanagedType.Bool)> Public fVisible As Boolean
            <MarshalAs(UnmanagedType.Bool)> Public fSourceClientAreaOnly As Boolean

            ''' <summary>
            ''' Bits for dwFlags, marking which thumbnail properties are applied.
            ''' </summary>
            Public Const DWM_TNP_RECTDESTINATION As UInteger = &H1
            Public Const DWM_TNP_RECTSOURCE As UInteger = &H2
            Public Const DWM_TNP_OPACITY As UInteger = &H4
            Public Const DWM_TNP_VISIBLE As UInteger = &H8
            Public Const DWM_TNP_SOURCECLIENTAREAONLY As UInteger = &H10
        End Structure

        ''' <summary>
        ''' Order Left, Right, Top, Bottom matches the native MARGINS layout; a negative value on
        ''' each side requests sheet-of-glass.
        ''' </summary>
        Public Structure MARGINS
            Public Left As Integer
            Public Right As Integer
            Public Top As Integer
            Public Bottom As Integer
        End Structure

        Public Structure RGBQUAD
            Public rgbBlue As Byte
            Public rgbGreen As Byte
            Public rgbRed As Byte
            Public rgbReserved As Byte
        End Structure

        ''' <summary>
        ''' The field order must match the native DTTOPTS layout, because the whole structure is
        ''' passed ByRef and dwSize comes from Marshal.SizeOf. A Boolean field marshals as a 4-byte
        ''' BOOL.
        ''' </summary>
        Public Structure S_DTTOPTS
            Public dwSize As Integer
            Public dwFlags As Integer
            Public crText As Integer
            Public crBorder As Integer
            Public crShadow As Integer
            Public iTextShadowType As Integer
            Public ptShadowOffset As Point
            Public iBorderSize As Integer
            Public iFontPropId As Integer
            Public iColorPropId As Integer
            Public iStateId As Integer
            Public fApplyOverlay As Boolean
            Public iGlowSize As Integer
            Public pfnDrawTextCallback As Integer
            Public lParam As IntPtr
        End Structure

    End Class
End Class
