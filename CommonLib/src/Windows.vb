' Wraps Windows calls that return the current user's account name and the mouse cursor's screen
' position. The cursor position comes from a Win32 GetCursorPos declaration that fills a private
' point structure by reference.
Option Explicit On 

Imports System.Security.Principal
Imports System.Runtime.InteropServices
Imports System.Drawing

Public Class Windows
    Public iOldXCord As Integer
    Public iOldYCord As Integer

    Private Structure POINTAPI
        Dim X As Integer
        Dim Y As Integer
    End Structure

    Private Declare Function GetCursorPos Lib "user32" (ByRef lpPoint As POINTAPI) As Integer

    Public Declare Function SetLocaleInfo Lib "kernel32" Alias "SetLocaleInfoA" _
    (ByVal Locale As Integer, ByVal LCType As Integer, ByVal lpLCData As String) As Integer

    Public Shared Function GetCurrentWindowsUser() As String

        Dim objWindowsIdentity As WindowsIdentity = WindowsIdentity.GetCurrent()
        GetCurrentWindowsUser = objWindowsIdentity.Name
    End Function

    Public Shared Function GetMouseLocation() As Point
        'Desc      : The Function returns current Mouse point
        'Parameters: None
        Dim p As POINTAPI
        p = New POINTAPI
        ' The coordinates are screen coordinates in pixels.
        GetCursorPos(p)
        GetMouseLocation = New Point(p.X, p.Y)
    End Function

End Class
