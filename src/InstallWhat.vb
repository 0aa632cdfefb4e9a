' Keeps shared install state (a selection array, a stop flag, the level names and the game
' directory) and declares user32 scroll-position and message-posting calls. Backup zips the game's
' level folder and moves the archive into the game directory.
Imports System.IO
Imports ICSharpCode.SharpZipLib

Module InstallWhat
    Public Selection(7) As String
    Public StopNow As Integer
    Public strToDs() As String = New String() {"ascension", "harbor", "ice", "Island", "mine", "rescue", "sphere", "tank", "village", "core"}
    Public Declare Function GetScrollPos Lib "user32" Alias "GetScrollPos" _
    (ByVal hWnd As IntPtr, _
     ByVal nBar As Integer) As Integer
    Public Declare Function SetScrollPos Lib "user32" Alias "SetScrollPos" _
    (ByVal hWnd As IntPtr, _
     ByVal nBar As Integer, _
     ByVal nPos As Integer, _
     ByVal bRedraw As Boolean) As Integer
    Public Declare Function PostMessageA Lib "user32" Alias "PostMessageA" _
        (ByVal hwnd As IntPtr, _
         ByVal wMsg As Integer, _
         ByVal wParam As Integer, _
         ByVal lParam As Integer) As Boolean

    Public strDirectory As String

    ''' <summary>
    ''' Zips strDirectory\game\levels\ with its subfolders. The FileInfo points at
    ''' MyLocation.strMyLocation, but CreateZip writes the relative name into the current directory,
    ''' so the two must match. MyLocation.GetAppPath and strDirectory must be set before calling.
    ''' </summary>
    Public Sub Backup()
        Dim strZip As String = "Crysis-Level-Folder-Backup.zip"
        Dim levelszip As New System.IO.FileInfo(MyLocation.strMyLocation + strZip)

        Dim fz As New Zip.FastZip
        fz.CreateZip(strZip, strDirectory + "\game\levels\", True, "")
        ' MoveTo fails with an IOException if a backup of the same name is already in the game
        ' directory.
        levelszip.MoveTo(strDirectory + "\" + strZip)
    End Sub


End Module
