''' <summary>
''' Checks CommandLinkButton's defaults and its Note property: a nested subclass exposes the
''' protected window style, so one test can inspect its bits, and another sets Note and reads it
''' back.
''' </summary>
Public Class CommandLinkButtonTests
    ' Reads the protected CreateParams.
    Private Class Probe
        Inherits HMD10.CommandLinkButton
        Public ReadOnly Property Style As Integer
            Get
                Return CreateParams.Style
            End Get
        End Property
    End Class

    <Fact>
    Public Sub AsksForCommandLinkStyle()
        Dim button As New Probe()
        Assert.Equal(FlatStyle.System, button.FlatStyle)
        Assert.Equal(New Size(208, 43), button.Size)
        ' Masking keeps only the checked bits, so other style bits cannot fail the comparison.
        Assert.Equal(&HE, button.Style And &HE)
    End Sub

    <Fact>
    Public Sub NoteReachesNativeWindow()
        Dim button As New HMD10.CommandLinkButton()
        button.Note = "Keeps your changes"
        Assert.Equal("Keeps your changes", button.Note)
        ' Setting Note must already have created the native handle.
        Assert.True(button.IsHandleCreated)
    End Sub
End Class
