Imports System.Runtime.InteropServices

''' <summary>
''' The value is used as both the width and the height, in pixels, of the icon that ExtractIcon
''' returns.
''' </summary>
Public Enum IconSize
    Large = 32
End Enum

''' <summary>
''' File and shell helpers for the process list: icons, Explorer, the Properties sheet and the
''' Windows consoles on the Tools menu.
''' </summary>
Public Class HHFile

    ''' <summary>
    ''' Tells ShellExecuteEx to look the verb up among the shell item's context-menu verbs, which is
    ''' how ShowPropertyPage reaches "properties".
    ''' </summary>
    Private Const SEE_MASK_INVOKEIDLIST As Integer = &HC
    Private Const SW_SHOW As Integer = 5

    ''' <summary>
    ''' Mirrors the Win32 SHELLEXECUTEINFO layout and is passed by reference to native code, so the
    ''' field order and types must stay as they are.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Auto)> _
    Private Structure SHELLEXECUTEINFO
        Public cbSize As Integer
        Public fMask As Integer
        Public hwnd As IntPtr
        Public lpVerb As String
        Public lpFile As String
        Public lpParameters As String
        Public lpDirectory As String
        Public nShow As Integer
        Public hInstApp As IntPtr
        Public lpIDList As IntPtr
        Public lpClass As String
        Public hkeyClass As IntPtr
        Public dwHotKey As Integer
        Public hIcon As IntPtr
        Public hProcess As IntPtr
    End Structure

    Private Declare Auto Function ShellExecuteEx Lib "shell32.dll" (ByRef lpExecInfo As SHELLEXECUTEINFO) As Boolean

    Public Function StripExtension(ByVal FileName As String) As String
        Return System.IO.Path.GetFileNameWithoutExtension(FileName)
    End Function

    ''' <summary>
    ''' The Icon constructor picks the image closest to Size from the file's associated icon;
    ''' ExtractAssociatedIcon throws if the file does not exist.
    ''' </summary>
    Public Function ExtractIcon(ByVal FilePath As String, ByVal Size As IconSize) As Icon
        Return New Icon(Icon.ExtractAssociatedIcon(FilePath), Size, Size)
    End Function

    Public Sub OpenContainingFolder(ByVal FilePath As String)
        ' "/select," opens the containing folder with the file highlighted; the quotes keep a path
        ' with spaces or commas as one argument.
        Process.Start("explorer.exe", "/select,""" & FilePath & """")
    End Sub

    Public Sub ShowPropertyPage(ByVal FilePath As String, ByVal OwnerHandle As IntPtr)
        Dim info As New SHELLEXECUTEINFO
        ' cbSize must hold the marshalled size before the call, because the shell checks it
        ' against the structure it expects.
        info.cbSize = Marshal.SizeOf(info)
        info.fMask = SEE_MASK_INVOKEIDLIST
        ' The owner handle ties the Properties sheet to the caller's window.
        info.hwnd = OwnerHandle
        info.lpVerb = "properties"
        info.lpFile = FilePath
        info.nShow = SW_SHOW
        ShellExecuteEx(info)
    End Sub

    Public Sub OpenTaskManager()
        Process.Start("taskmgr.exe")
    End Sub

    Public Sub OpenServicesConsole()
        Process.Start("services.msc")
    End Sub

    Public Sub OpenComputerManagement()
        Process.Start("compmgmt.msc")
    End Sub

End Class
