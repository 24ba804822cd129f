Imports System.Drawing
Imports System.IO
Imports DMDDisplay
Imports Xunit

Public Class DMDDisplayTests
    ''' <summary>
    ''' Folder the test run starts from; each comparison image and the DMD.bmp output are read from
    ''' here.
    ''' </summary>
    Private ReadOnly folder As String = AppDomain.CurrentDomain.BaseDirectory

    <Fact>
    Public Sub WrapperCallBeforeItsControlIsAttachedThrows()
        Dim control As New AxDDC1100CTRLLib.AxDDC1100Ctrl
        ' The wrapper is never placed on a form, so calling GetDevice is expected to throw
        ' InvalidActiveXStateException.
        Assert.Throws(Of AxHost.InvalidActiveXStateException)(Sub() control.GetDevice())
    End Sub

    <Fact>
    Public Sub StartCreatesBothImageBuffers()
        ' Both counters are zeroed first, so the assertions pass only if showing the form sets
        ' each to at least 1.
        TIbufnum = 0
        CHKRbufnum = 0
        Using form As Form1 = StartedForm()
            Assert.True(TIbufnum >= 1)
            Assert.True(CHKRbufnum >= 1)
        End Using
    End Sub

    <Fact>
    Public Sub TILogoShowsTheLogoOnTheBoard()
        AssertClickShows(Function(form) form.CommandTI, "TILOGO.bmp")
    End Sub

    <Fact>
    Public Sub CheckerShowsTheCheckerboardOnTheBoard()
        AssertClickShows(Function(form) form.CommandChecker, "checker1.bmp")
    End Sub

    Private Shared Function StartedForm() As Form1
        Dim form As New Form1
        form.Show()
        Return form
    End Function

    Private Sub AssertClickShows(button As Func(Of Form1, Button), imageFile As String)
        ' Removing any earlier DMD.bmp means only a file written by this click can be compared.
        File.Delete(Path.Combine(folder, "DMD.bmp"))
        Using form As Form1 = StartedForm()
            button(form).PerformClick()
        End Using
        Using shown As New Bitmap(Path.Combine(folder, "DMD.bmp")), expected As New Bitmap(Path.Combine(folder, imageFile))
            For y As Integer = 0 To expected.Height - 1
                For x As Integer = 0 To expected.Width - 1
                    ' Pixels count as lit at brightness 0.5 or more (0.6 lit, 0.4 dark), so only
                    ' on/off must match, not colour.
                    Assert.Equal(expected.GetPixel(x, y).GetBrightness() >= 0.5F, shown.GetPixel(x, y).GetBrightness() >= 0.5F)
                Next
            Next
        End Using
    End Sub
End Class
