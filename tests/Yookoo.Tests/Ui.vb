Imports System.Reflection
Imports System.Text
Imports System.Threading

''' <summary>
''' Runs the tests on one Windows Forms thread, where the player's default form instances live,
''' and gives them the user's hands: clicks, waits, answers to message boxes and file dialogs.
''' </summary>
Friend Module Ui
    Private ReadOnly Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    Private ReadOnly Failures As New List(Of Exception)

    ''' <summary>
    ''' The texts of the message boxes that the test's body met; each was closed.
    ''' </summary>
    Public ReadOnly Messages As New List(Of String)

    ''' <summary>
    ''' The file that a file dialog opened by the test's body is given.
    ''' </summary>
    Public DialogFile As String

    Private ReadOnly Marshal As Control = StartThread()

    Private Function StartThread() As Control
        Dim ready As New ManualResetEvent(False)
        Dim host As Control = Nothing
        Dim thread As New Thread(Sub()
                                     Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)
                                     AddHandler Application.ThreadException, Sub(sender, e) Failures.Add(e.Exception)
                                     host = New Control()
                                     host.CreateControl()
                                     Dim answer As New Windows.Forms.Timer With {.Interval = 100}
                                     AddHandler answer.Tick, AddressOf AnswerModalWindows
                                     answer.Start()
                                     ready.Set()
                                     Application.Run()
                                 End Sub)
        thread.IsBackground = True
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        ready.WaitOne()
        Return host
    End Function

    ''' <summary>
    ''' Answers the modal windows as a user would: a message box is closed and its text kept; a file
    ''' dialog is given DialogFile and opened.
    ''' </summary>
    Private Sub AnswerModalWindows(ByVal sender As Object, ByVal e As EventArgs)
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            Dim kind = form.GetType()
            If kind.Name = "MessageBoxForm" Then
                Messages.Add(CStr(kind.GetField("msgbox_text", Hidden).GetValue(form)))
                form.Close()
            ElseIf kind.Name = "DialogForm" Then
                Dim dialog = kind.GetField("owner", Hidden).GetValue(form)
                CType(GetType(FileDialog).GetField("fileNameComboBox", Hidden).GetValue(dialog), ComboBox).Text = DialogFile
                CType(GetType(FileDialog).GetField("openSaveButton", Hidden).GetValue(dialog), Button).PerformClick()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs a test's body on the forms thread, then closes the player's windows for the next test.
    ''' An exception that a handler of the player lets out fails the test.
    ''' </summary>
    Public Sub Run(ByVal body As Action)
        Dim failure As Exception = Nothing
        Marshal.Invoke(CType(Sub()
                                 Messages.Clear()
                                 Failures.Clear()
                                 Try
                                     body()
                                 Catch ex As Exception
                                     failure = ex
                                 End Try
                                 Dim forms = Alsazo.My.MyProject.Forms
                                 For Each formProperty In forms.GetType().GetProperties()
                                     formProperty.SetValue(forms, Nothing)
                                 Next
                                 If failure Is Nothing AndAlso Failures.Count > 0 Then failure = Failures(0)
                             End Sub, MethodInvoker))
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    ''' <summary>
    ''' The player's settings as a first start finds them, less the update check and the time limits,
    ''' whose paths end in a message box.
    ''' </summary>
    Public Function Settings() As Alsazo.My.MySettings
        Dim mySettings = Alsazo.My.MySettings.Default
        mySettings.Reset()
        mySettings.Reload()
        mySettings.autoUpdateFind = False
        mySettings.TimeIncursions = False
        Return mySettings
    End Function

    ''' <summary>
    ''' Starts mainform as the program does and waits until its Load has run and it shows.
    ''' </summary>
    Public Function StartPlayer() As Alsazo.mainform
        Dim player = Alsazo.My.MyProject.Forms.mainform
        player.Show()
        WaitFor(Function() player.Visible AndAlso player.Timer2.Enabled)
        Return player
    End Function

    ''' <summary>
    ''' Lets the forms run until the condition holds or the time is up; tells whether it held.
    ''' </summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Double = 5) As Boolean
        Dim clock = Stopwatch.StartNew()
        Do
            Application.DoEvents()
            If condition() Then Return True
            Thread.Sleep(10)
        Loop While clock.Elapsed.TotalSeconds < seconds
        Return False
    End Function

    ''' <summary>
    ''' Opens a file with File > Open and waits until it plays.
    ''' </summary>
    Public Sub OpenFile(ByVal player As Alsazo.mainform, ByVal file As String)
        DialogFile = file
        Click(player.OpenToolStripMenuItem)
        WaitFor(Function() player.tit.playState = WMPLib.WMPPlayState.wmppsPlaying)
    End Sub

    Public Sub Pause(ByVal seconds As Double)
        WaitFor(Function() False, seconds)
    End Sub

    ''' <summary>
    ''' Clicks a button or a menu item, hidden ones too, through its own Click event; a disabled
    ''' one does nothing.
    ''' </summary>
    Public Sub Click(ByVal target As Object)
        If Not target.Enabled Then Return
        target.GetType().GetMethod("OnClick", Hidden).Invoke(target, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Writes a WAV file of silence, 8000 bytes a second, with INFO tags given as id and text,
    ''' such as "INAM", "Title".
    ''' </summary>
    Public Function Wav(ByVal path As String, ByVal seconds As Double, ParamArray tags As String()) As String
        Dim info As New MemoryStream
        Dim infoWriter As New BinaryWriter(info)
        For i = 0 To tags.Length - 1 Step 2
            Dim text = Encoding.UTF8.GetBytes(tags(i + 1) + ChrW(0))
            infoWriter.Write(Encoding.ASCII.GetBytes(tags(i)))
            infoWriter.Write(text.Length)
            infoWriter.Write(text)
            If text.Length Mod 2 = 1 Then infoWriter.Write(CByte(0))
        Next
        Dim dataSize = CInt(seconds * 8000)
        Using writer As New BinaryWriter(File.Create(path))
            writer.Write(Encoding.ASCII.GetBytes("RIFF"))
            writer.Write(CInt(4 + 24 + 12 + info.Length + 8 + dataSize))
            writer.Write(Encoding.ASCII.GetBytes("WAVEfmt "))
            writer.Write(16)
            writer.Write(CShort(1))
            writer.Write(CShort(1))
            writer.Write(8000)
            writer.Write(8000)
            writer.Write(CShort(1))
            writer.Write(CShort(8))
            writer.Write(Encoding.ASCII.GetBytes("LIST"))
            writer.Write(CInt(4 + info.Length))
            writer.Write(Encoding.ASCII.GetBytes("INFO"))
            writer.Write(info.ToArray())
            writer.Write(Encoding.ASCII.GetBytes("data"))
            writer.Write(dataSize)
            writer.Write(New Byte(dataSize - 1) {})
        End Using
        Return path
    End Function

    ''' <summary>
    ''' A new empty folder for a test's files.
    ''' </summary>
    Public Function Scratch() As String
        Dim folder = Path.Combine(Path.GetTempPath(), "yookoo-tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function
End Module
