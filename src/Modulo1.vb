' Declares the user32 mouse functions and event-flag constants, along with the module-level state
' that the form's timer reads: the point a, the button and extra-info arguments, and the DIP
' toggle.
Imports System.Runtime.InteropServices

Public Module Modulo1


    Public Declare Function SetCursorPos Lib _
    "user32.dll" (ByVal X As Long, ByVal Y As Long) _
    As Long
    'Mouse_event
    Public Declare Sub mouse_event Lib "user32" _
        (ByVal dwFlags As Integer, _
        ByVal dx As Integer, _
        ByVal dy As Integer, _
        ByVal cButtons As Integer, _
        ByVal dwExtraInfo As IntPtr)


    ' CONSTANTES MOUSEEVENT
    Public Const MOUSEEVENTF_LEFTDOWN = &H2
    Public Const MOUSEEVENTF_LEFTUP = &H4
    Public Const MOUSEEVENTF_MIDDLEDOWN = &H20
    Public Const MOUSEEVENTF_MIDDLEUP = &H40
    ''' <summary>
    ''' Without MOUSEEVENTF_ABSOLUTE, this flag makes dx and dy a relative motion rather than screen
    ''' coordinates.
    ''' </summary>
    Public Const MOUSEEVENTF_MOVE = &H1
    Public Const MOUSEEVENTF_ABSOLUTE = &H8000
    Public Const MOUSEEVENTF_RIGHTDOWN = &H8
    Public Const MOUSEEVENTF_RIGHTUP = &H10
    Public cButt As Long
    Public dwEI As Long

    'Getcursorpos
    Public Structure POINTAPI
        Dim X As Long
        Dim Y As Long
    End Structure

    Public Declare Function GetCursorPos Lib _
    "user32" (lpPoint As POINTAPI) _
    As Long

    Public a As POINTAPI
    Public MemX
    Public MemY
    ''' <summary>
    ''' It is untyped, so it holds Nothing until the first tick; after that the form alternates it
    ''' between 1 and 0.
    ''' </summary>
    Public DIP
    Public DIP2


End Module
