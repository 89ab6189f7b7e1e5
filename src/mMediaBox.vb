' Helpers for a media player: appending text lines to playlist and log files, locating the running
' assembly, letting the user pick a folder through the Windows shell dialog, and saving mini mode
' window settings into the application's config file. The two writers share one pattern: create
' the target directory if needed, open the file in append mode, write the line plus CRLF as UTF-8
' bytes, then close. The config saver uses GetAssemblyPath to find the config file beside the
' executable. The folder browser relies on the BrowseInfo structure and shell32 declarations at
' the end of the module, and frees the shell's item list itself.
Imports WMPLib
Imports System.Text
Imports System.Xml
Imports System.IO

Module mMediaBox
    Public gMP3Path As String
    Public gPlaylistPath As String
    Public gAudioFileTypes As String  '/* used to determine if file is compatible as audio file */
    Public gVideoFileTypes As String  '/* used to determine if file is compatible as video file */

    Public saAudioFileTypes() As String
    Public saVideoFileTypes() As String
    Public saAllFileTypes() As String
#Region "Writing to playlist"
    Public Function WriteToPlaylist(ByVal sPlaylistFile As String, ByVal sOutput As String) As String
        ' Any exception jumps to PlaylistErr, so failures such as an invalid path or a locked file
        ' end the function quietly instead of reaching the caller.
        On Error GoTo PlaylistErr ' Set up error handling.
        If sPlaylistFile = "" Then
        End If

        Dim sDir As String
        sDir = System.IO.Path.GetDirectoryName(sPlaylistFile)
        ' Creating the folder first lets the first write into a missing directory succeed; Append
        ' mode then creates the file if absent and writes at its end, so earlier entries are kept.
        If System.IO.Directory.Exists(sDir) = False Then
            System.IO.Directory.CreateDirectory(sDir)
        End If
        Dim fs As Stream
        fs = File.Open(sPlaylistFile, FileMode.Append, FileAccess.Write)

        Dim strbldr As StringBuilder = New StringBuilder()
        strbldr.Append(sOutput)
        strbldr.Append(Constants.vbCrLf)
        ' UTF-8, which the load routine's File.OpenText reads back. A character outside ASCII
        ' takes more than one byte, so the byte count is written, not strbldr.Length.
        Dim bytes As Byte() = Encoding.UTF8.GetBytes(strbldr.ToString())
        fs.Write(bytes, 0, bytes.Length)
        fs.Close()

' Reached both by normal fall-through, with Err.Number 0, and by the error jump; either way the
' function ends with no return value assigned.
PlaylistErr:
        If Err.Number <> 0 Then
            Exit Function
        End If
        sPlaylistFile = ""
        Exit Function
    End Function
#End Region

#Region "System functions"

#Region "Get Assembly Path"
    ''' <summary>
    ''' Location is the full path of the assembly file itself, file name included, not just its
    ''' folder.
    ''' </summary>
    Public Function GetAssemblyPath() As String
        Dim oAssembly As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly
        Dim sAssemblyPath As String = oAssembly.Location
        Return sAssemblyPath
    End Function
#End Region

#End Region
    ''' <summary>
    ''' Shows the shell folder picker owned by hwndOwner and returns the chosen path; if the dialog
    ''' is cancelled, SHBrowseForFolder returns 0 and sPath is returned unassigned.
    ''' </summary>
    Function BrowseForFolder(ByRef hwndOwner As Integer, ByRef sPrompt As String) As String
        Dim iNull As Short
        Dim lpIDList As Integer
        Dim lResult As Integer
        Dim sPath As String

        Dim sBuffer As String
        sBuffer = sPrompt
        Dim bi As BrowseInfo
        bi.hwndOwner = hwndOwner
        bi.ulFlags = BIF_RETURNONLYFSDIRS
        ' BIF_RETURNONLYFSDIRS limits the choice to file-system folders, so the returned item list
        ' can be turned into a path.
        lpIDList = SHBrowseForFolder(bi)

        If lpIDList Then
            ' The buffer is pre-filled with MAX_PATH null characters so the shell has room to
            ' write the path into it.
            sPath = StrDup(MAX_PATH, Chr(0))

            lResult = SHGetPathFromIDList(lpIDList, sPath)

            ' Free the PIDL allocated by SHBrowseForfolder.
            Call CoTaskMemFree(lpIDList)
            ' The shell writes a null-terminated path: for "C:\Music" followed by nulls, iNull is
            ' 9 and Left keeps the first 8 characters.
            iNull = CShort(InStr(sPath, Chr(0)))
            If iNull Then
                sPath = Left$(sPath, iNull - 1)
            End If
        End If
        BrowseForFolder = sPath
    End Function
#Region "Writing to Log"
    Public Function WriteToLog(ByVal sLogFile As String, ByVal sOutput As String) As String
        ' As in WriteToPlaylist, errors jump to LogErr rather than propagating to the caller.
        On Error GoTo LogErr ' Set up error handling.
        If sLogFile = "" Then
        End If

        Dim sDir As String

        sDir = System.IO.Path.GetDirectoryName(sLogFile)
        If System.IO.Directory.Exists(sDir) = False Then
            System.IO.Directory.CreateDirectory(sDir)
        End If

        Dim fs As Stream
        fs = File.Open(sLogFile, FileMode.Append, FileAccess.Write)

        Dim strbldr As StringBuilder = New StringBuilder()
        strbldr.Append(sOutput)
        strbldr.Append(Constants.vbCrLf)
        Dim bytes As Byte() = Encoding.UTF8.GetBytes(strbldr.ToString())
        fs.Write(bytes, 0, bytes.Length)
        fs.Close()

' On success this falls through with Err.Number 0 and returns an empty string; on error the
' function exits with no value, so the caller gets Nothing.
LogErr:
        If Err.Number <> 0 Then
            Exit Function
        End If
        Return ""
    End Function
#End Region


#Region "XML configuration"

#Region "Save Mini Mode Configuration"
    ''' <summary>
    ''' Only existing add entries are updated; a key missing from appSettings is not created, and
    ''' other settings are saved back unchanged.
    ''' </summary>
    Function SaveMiniModeConfig(ByVal iX As Integer, ByVal iY As Integer, ByVal iMiniModePlaylistHeight As Integer)
        Dim oNode As XmlNode
        Dim sPath As String = GetAssemblyPath()
        Dim oXMLDocument As New XmlDocument
        ' GetAssemblyPath returns the assembly file path, so "C:\App\Player.exe" becomes
        ' "C:\App\Player.exe.config".
        oXMLDocument.Load(sPath & ".config")
        For Each oNode In oXMLDocument("configuration")("appSettings")
            ' The Name test skips comment and whitespace nodes inside appSettings, which carry no
            ' key attribute.
            If oNode.Name = "add" Then
                If oNode.Attributes.GetNamedItem("key").Value = "MiniX" Then
                    ' The Integer is converted implicitly to its decimal string, so 120 is stored
                    ' as "120".
                    oNode.Attributes.GetNamedItem("value").Value = iX
                End If

                If oNode.Attributes.GetNamedItem("key").Value = "MiniY" Then
                    oNode.Attributes.GetNamedItem("value").Value = iY
                End If

                If oNode.Attributes.GetNamedItem("key").Value = "MiniPlaylistHeight" Then
                    oNode.Attributes.GetNamedItem("value").Value = iMiniModePlaylistHeight
                End If
            End If
        Next
        oXMLDocument.Save(sPath & ".config")
    End Function
#End Region
#End Region

#Region "Structures"
    ''' <summary>
    ''' Field order and sizes follow the shell's BROWSEINFO record, because the structure is passed
    ''' by reference to SHBrowseForFolder; fields left unset stay zero.
    ''' </summary>
    Public Structure BrowseInfo
        Dim hwndOwner As Integer
        Dim pIDLRoot As Integer
        Dim pszDisplayName As Integer
        Dim lpszTitle As Integer
        Dim ulFlags As Integer
        Dim lpfnCallback As Integer
        Dim lParam As Integer
        Dim iImage As Integer
    End Structure

#End Region

    Public Declare Sub CoTaskMemFree Lib "ole32.dll" (ByVal hMem As Integer)
    Public Declare Function lstrcat Lib "kernel32" Alias "lstrcatA" (ByVal lpString1 As String, ByVal lpString2 As String) As Integer
    Public Declare Function SHBrowseForFolder Lib "shell32" (ByRef lpbi As BrowseInfo) As Integer
    Public Declare Function SHGetPathFromIDList Lib "shell32" (ByVal pidList As Integer, ByVal lpBuffer As String) As Integer
    ''' <summary>
    ''' The Windows path length limit, used to size the path buffer in BrowseForFolder.
    ''' </summary>
    Private Const MAX_PATH As Short = 260
    Private Const BIF_RETURNONLYFSDIRS As Short = 1

End Module
