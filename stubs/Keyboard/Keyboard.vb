' Stand-in for My.Computer.Keyboard.SendKeys under Mono. Mono's SendKeys queues key down and key
' up before the character the key down produces, so a sent backspace reaches the text box's KeyUp
' before its KeyPress. This one presses the keys on the X server (XTest), in the order a real
' keyboard gives, to the window that has the focus.
Imports System.Runtime.InteropServices

Namespace My

    Partial Friend Class MyComputer

        Public Shadows ReadOnly Property Keyboard As New Stubs.Keyboard

    End Class

End Namespace

Namespace Stubs

    Public Class Keyboard

        <DllImport("libX11")>
        Private Shared Function XOpenDisplay(ByVal Nom As IntPtr) As IntPtr
        End Function
        <DllImport("libX11")>
        Private Shared Function XKeysymToKeycode(ByVal Affichage As IntPtr, ByVal Keysym As IntPtr) As Byte
        End Function
        <DllImport("libX11")>
        Private Shared Function XFlush(ByVal Affichage As IntPtr) As Integer
        End Function
        <DllImport("libX11")>
        Private Shared Function XCloseDisplay(ByVal Affichage As IntPtr) As Integer
        End Function
        <DllImport("libXtst.so.6")>
        Private Shared Function XTestFakeKeyEvent(ByVal Affichage As IntPtr, ByVal Code As UInteger, ByVal Enfoncee As Boolean, ByVal Delai As UInteger) As Integer
        End Function

        ''' <summary>Presses and releases each character's key: a backspace, or a character of Latin-1.</summary>
        Public Sub SendKeys(ByVal keys As String)
            Dim Affichage As IntPtr = XOpenDisplay(IntPtr.Zero)
            For Each c As Char In keys
                ' X keysyms: BackSpace is &HFF08; a Latin-1 character is its own code.
                Dim Code As UInteger = XKeysymToKeycode(Affichage, New IntPtr(If(c = vbBack, &HFF08, AscW(c))))
                XTestFakeKeyEvent(Affichage, Code, True, 0)
                XTestFakeKeyEvent(Affichage, Code, False, 0)
            Next
            XFlush(Affichage)
            XCloseDisplay(Affichage)
        End Sub

    End Class

End Namespace
