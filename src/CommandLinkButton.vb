Imports System.Windows.Forms
Imports System.Drawing
Imports System.Runtime.InteropServices
#Const VISTAMANIFEST = 1

Public Class CommandLinkButton
    Inherits Button

    ' https://msdn.microsoft.com/en-us/library/bb775951(v=vs.85).aspx
    Private Const BS_COMMANDLINK As Integer = &HE
#If VISTAMANIFEST Then
    ''' <summary>
    ''' Unicode marshals the note as a UTF-16 string, which BCM_SETNOTE expects.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="SendMessage", CharSet:=CharSet.Unicode)> _
    Private Shared Function SendMessage(hWnd As HandleRef, Msg As UInt32, wParam As IntPtr, lParam As String) As IntPtr
    End Function
    Private Const BCM_SETNOTE As UInt32 = &H1609
#End If
    ' Constructor.
    Public Sub New()
        MyBase.New()
        ' Keep this button shaped like all the other command buttons.
        Me.FlatStyle = FlatStyle.System
        Size = New Size(208, 43)
    End Sub

    ' A Command Link button is a normal button with a different style.
    ' The .NET Framework does not yet support this style, so we must fill
    ' it in here. Windows Forms uses this property to determine how to
    ' create the control.
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' OR keeps every base button style and adds the command-link style on top.
            cp.Style = cp.Style Or BS_COMMANDLINK
            Return cp
        End Get
    End Property
    Private _Note As String = ""
    ' A comment on the UI purpose of this button's operation. 
    Public Property Note() As String
        Get
            Return Me._Note
        End Get
        Set(value As String)
            Me._Note = value
            SetNote(Me._Note)
        End Set
    End Property

    ''' <summary>
    ''' Without VISTAMANIFEST this does nothing, and the note is only stored.
    ''' </summary>
    Private Sub SetNote(NoteText As String)
#If VISTAMANIFEST Then
        ' Reading Handle creates the native window if it does not exist yet, so the note reaches
        ' the control at once.
        SendMessage(New HandleRef(Me, Me.Handle), BCM_SETNOTE, IntPtr.Zero, NoteText)
#End If
    End Sub


End Class
