Imports Microsoft.VisualBasic.Compatibility

Friend Class Form1
    Inherits System.Windows.Forms.Form

    <STAThread()> _
    Public Shared Sub Main()
        ' Constructing the form here makes this first instance the default instance, since Form1
        ' declares the entry point.
        Application.Run(New Form1)
    End Sub

    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            ' True only while DefInstance is creating a replacement, so that new form becomes the
            ' default.
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' Any failure reading the entry point is swallowed, and the form is then not
                ' registered as default.
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As Form1
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As Form1
        Get
            ' A disposed form is replaced rather than returned.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Form1
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As Form1)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

    Private Sub Init_USB()

        DDC1100Ctrl1.GetDevice()

        ' set parallel to disabled
        DDC1100Ctrl1.EnableParallel(0)
    End Sub


    Private Sub Init_Images()
        Dim bErr As Short

        ' set app path for finding image data
        DDC1100Ctrl1.AppPath = VB6.GetPath()

        ' create an image buffer
        TIbufnum = DDC1100Ctrl1.CreateMemBuf

        ' make sure you obtained an image buffer
        If TIbufnum < 1 Then
            ' End stops the whole program at once, so later steps never run.
            MsgBox("Error creating image buffer")
            End
        End If

        ' load the image data and put it in an image buffer
        bErr = DDC1100Ctrl1.LoadImageFileToMemBuf("TILOGO.bmp", TIbufnum, 0)
        ' Only a return of 1 counts as success; every other value ends the program.
        If bErr <> 1 Then
            MsgBox("Error loading image buffer")
            End
        End If

        ' create an image buffer
        CHKRbufnum = DDC1100Ctrl1.CreateMemBuf

        ' make sure you obtained an image buffer
        If CHKRbufnum < 1 Then
            MsgBox("Error creating image buffer")
            End
        End If

        ' load the image data and put it in an image buffer
        bErr = DDC1100Ctrl1.LoadImageFileToMemBuf("checker1.bmp", CHKRbufnum, 0)
        If bErr <> 1 Then
            MsgBox("Error loading image buffer")
            End
        End If

    End Sub


    ''' <summary>
    ''' Load runs before the form is shown, so both buffer numbers are set before either button can
    ''' be clicked.
    ''' </summary>
    Private Sub CommandTI_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CommandTI.Click
        Dim bErr As Short

        ' load image data into the frame buffer
        bErr = DDC1100Ctrl1.LoadFrameBufferFromMemBuf(TIbufnum)
        If bErr <> 1 Then
            MsgBox("Error loading image")
            End
        End If

        ' load the frame and display it
        bErr = DDC1100Ctrl1.LoadResetFrame
        If bErr <> 1 Then
            MsgBox("Error displaying image")
        End If
    End Sub

    Private Sub CommandChecker_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CommandChecker.Click
        Dim bErr As Short

        ' load image data into the frame buffer
        bErr = DDC1100Ctrl1.LoadFrameBufferFromMemBuf(CHKRbufnum)
        If bErr <> 1 Then
            MsgBox("Error loading image")
            End
        End If

        ' load the frame and display it
        bErr = DDC1100Ctrl1.LoadResetFrame
        If bErr <> 1 Then
            MsgBox("Error displaying image")
        End If
    End Sub

    ''' <summary>
    ''' The device is opened and the parallel port disabled before any buffer is created.
    ''' </summary>
    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Call Init_USB()
        Call Init_Images()
    End Sub
End Class
