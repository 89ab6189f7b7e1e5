Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Text

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Builds a small album library in a temporary folder, starts the real player on it and reaches
''' its private handlers, as the program's own controls would.
''' </summary>
Module TestHelpers

    Public Const DANCING_QUEEN As String = "01 Dancing Queen.mp3"

    ''' <summary>
    ''' Library: A\Abba - Gold (two tagged tracks, a cover, a text file), A\Air (a track and a
    ''' video, no cover), A\Artists (only a subfolder). Returns its path with the trailing "\" that
    ''' the settings give.
    ''' </summary>
    Function MakeLibrary() As String
        Dim sRoot As String = Path.Combine(Path.GetTempPath(), "mediabox-" & Guid.NewGuid().ToString("N"))
        Dim sAbba As String = Path.Combine(sRoot, "A", "Abba - Gold")
        Dim sAir As String = Path.Combine(sRoot, "A", "Air")
        Directory.CreateDirectory(sAbba)
        Directory.CreateDirectory(sAir)
        Directory.CreateDirectory(Path.Combine(sRoot, "A", "Artists", "Disc 1"))
        MakeMp3(Path.Combine(sAbba, DANCING_QUEEN), 12, "Dancing Queen", "Abba", "Gold & Greatest")
        MakeMp3(Path.Combine(sAbba, "02 Waterloo.mp3"), 8, "Waterloo", "Abba", "Gold & Greatest")
        File.WriteAllText(Path.Combine(sAbba, "notes.txt"), "")
        Using oCover As New Bitmap(4, 4)
            oCover.SetPixel(0, 0, Color.Red)
            oCover.Save(Path.Combine(sAbba, "cover.jpg"), Imaging.ImageFormat.Jpeg)
        End Using
        MakeMp3(Path.Combine(sAir, "01 La Femme.mp3"), 20, "La Femme", "Air", "")
        File.WriteAllBytes(Path.Combine(sAir, "02 Clip.avi"), Encoding.ASCII.GetBytes("RIFF"))
        Return sRoot & "\"
    End Function

    ''' <summary>
    ''' MPEG-1 layer III frames at 128 kbit/s and 44.1 kHz, then an ID3v1 tag.
    ''' </summary>
    Sub MakeMp3(ByVal sFile As String, ByVal iSeconds As Integer, ByVal sTitle As String, ByVal sArtist As String, ByVal sAlbum As String)
        Dim baFrame(416) As Byte
        baFrame(0) = &HFF : baFrame(1) = &HFB : baFrame(2) = &H90
        Using oStream As FileStream = File.Create(sFile)
            For i As Integer = 1 To CInt(iSeconds * 44100 / 1152)
                oStream.Write(baFrame, 0, baFrame.Length)
            Next
            Dim baTag(127) As Byte
            Encoding.ASCII.GetBytes("TAG").CopyTo(baTag, 0)
            Encoding.ASCII.GetBytes(sTitle).CopyTo(baTag, 3)
            Encoding.ASCII.GetBytes(sArtist).CopyTo(baTag, 33)
            Encoding.ASCII.GetBytes(sAlbum).CopyTo(baTag, 63)
            oStream.Write(baTag, 0, baTag.Length)
        End Using
    End Sub

    ''' <summary>
    ''' The main window as Main builds it, shown (so Form_Load runs) and pointed at the library.
    ''' </summary>
    Function StartPlayer(ByVal sLibrary As String) As fMediaBox
        Dim oPlayer As New fMediaBox()
        oPlayer.Show()
        Application.DoEvents()
        gMP3Path = sLibrary
        gPlaylistPath = sLibrary & "playlists\"
        Return oPlayer
    End Function

    Function CallPrivate(ByVal oTarget As Object, ByVal sName As String, ByVal ParamArray aArgs() As Object) As Object
        Return oTarget.GetType().GetMethod(sName, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(oTarget, aArgs)
    End Function

    Function GetPrivate(ByVal oTarget As Object, ByVal sName As String) As Object
        Return oTarget.GetType().GetField(sName, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(oTarget)
    End Function

    ''' <summary>
    ''' Raises a mouse handler as a left click at (x, y) would.
    ''' </summary>
    Sub Mouse(ByVal oTarget As Object, ByVal sHandler As String, Optional ByVal x As Integer = 1, Optional ByVal y As Integer = 1)
        CallPrivate(oTarget, sHandler, oTarget, New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
    End Sub

    ''' <summary>
    ''' Presses and releases a button picture through its MouseDown and MouseUp handlers.
    ''' </summary>
    Sub Press(ByVal oTarget As Object, ByVal sButton As String)
        Mouse(oTarget, sButton & "_MouseDown")
        Mouse(oTarget, sButton & "_MouseUp")
    End Sub

    ''' <summary>
    ''' Presses a button picture that hides itself on MouseDown as Mono delivers it: the release
    ''' goes to its Down twin, now under the pointer, through the controls' own events.
    ''' </summary>
    Sub PressHidingButton(ByVal oUp As Control, ByVal oDown As Control)
        Dim oArgs As New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(oUp, New Object() {oArgs})
        GetType(Control).GetMethod("OnMouseUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(oDown, New Object() {oArgs})
    End Sub

    ''' <summary>
    ''' Clicks the middle of the control with the real pointer, the button held 0.2 s as a person
    ''' does, and pumps the message loop until the click has been delivered.
    ''' </summary>
    Sub ClickOn(ByVal oControl As Control)
        Dim oClick As Diagnostics.Process = StartClick(oControl)
        WaitFor(Function() oClick.HasExited)
    End Sub

    ''' <summary>
    ''' Starts that click and returns at once, for a modal dialog's own message loop to take.
    ''' </summary>
    Function StartClick(ByVal oControl As Control) As Diagnostics.Process
        Dim oMiddle As Point = oControl.PointToScreen(New Point(oControl.Width \ 2, oControl.Height \ 2))
        Return Diagnostics.Process.Start("xdotool", String.Format("mousemove {0} {1} sleep 0.2 mousedown 1 sleep 0.2 mouseup 1 sleep 0.3", oMiddle.X, oMiddle.Y))
    End Function

    ''' <summary>
    ''' Opens the Abba album and double-clicks its first track, as a user starts playing.
    ''' </summary>
    Sub PlayFirstTrack(ByVal oPlayer As fMediaBox)
        Press(oPlayer, "picA")
        oPlayer.treeAlbums.SelectedNode = FindAlbum(oPlayer, "Abba - Gold")
        oPlayer.lvwTracks.Items(IndexOfTrack(oPlayer, DANCING_QUEEN)).Selected = True
        CallPrivate(oPlayer, "lvwTracks_DoubleClick", oPlayer, EventArgs.Empty)
    End Sub

    Function FindAlbum(ByVal oPlayer As fMediaBox, ByVal sAlbum As String) As TreeNode
        For Each oNode As TreeNode In oPlayer.treeAlbums.Nodes
            If oNode.Text = sAlbum Then Return oNode
        Next
        Return Nothing
    End Function

    Function IndexOfTrack(ByVal oPlayer As fMediaBox, ByVal sTrack As String) As Integer
        For Each oItem As ListViewItem In oPlayer.lvwTracks.Items
            If oItem.Text = sTrack Then Return oItem.Index
        Next
        Return -1
    End Function

    ''' <summary>
    ''' True when the first picture lies above the second, which is how the form shows a state.
    ''' </summary>
    Function InFront(ByVal oTop As Control, ByVal oBelow As Control) As Boolean
        Return oTop.Parent.Controls.GetChildIndex(oTop) < oBelow.Parent.Controls.GetChildIndex(oBelow)
    End Function

    ''' <summary>
    ''' Answers the next modal dialog (a MessageBox, a file dialog or a form) with the action once
    ''' it has opened, from the same thread's message loop.
    ''' </summary>
    Sub OnNextDialog(ByVal oAnswer As Action(Of Form))
        Dim oOpen As New List(Of Form)
        For Each oForm As Form In Application.OpenForms
            oOpen.Add(oForm)
        Next
        Dim oTimer As New Timer With {.Interval = 100}
        AddHandler oTimer.Tick, Sub()
                                    For Each oForm As Form In Application.OpenForms
                                        If Not oOpen.Contains(oForm) AndAlso oForm.Modal AndAlso oForm.Visible Then
                                            oTimer.Dispose()
                                            oAnswer(oForm)
                                            Exit Sub
                                        End If
                                    Next
                                End Sub
        oTimer.Start()
    End Sub

    ''' <summary>
    ''' Pumps the message loop until the condition holds, for three seconds at most.
    ''' </summary>
    Sub WaitFor(ByVal oCondition As Func(Of Boolean))
        Dim dtUntil As DateTime = DateTime.Now.AddSeconds(3)
        Do Until oCondition() OrElse DateTime.Now > dtUntil
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    <DllImport("libc")>
    Private Function pipe(ByVal aFds() As Integer) As Integer
    End Function

    <DllImport("libc")>
    Private Function dup2(ByVal iOld As Integer, ByVal iNew As Integer) As Integer
    End Function

    <DllImport("libc")>
    Private Function write(ByVal iFd As Integer, ByVal baBuffer() As Byte, ByVal iCount As IntPtr) As IntPtr
    End Function

    ''' <summary>
    ''' Types the answer that the folder picker stand-in reads from standard input.
    ''' </summary>
    Sub AnswerFolderPicker(ByVal sFolder As String)
        Dim aFds(1) As Integer
        pipe(aFds)
        dup2(aFds(0), 0)
        Dim baLine() As Byte = Encoding.ASCII.GetBytes(sFolder & vbLf)
        write(aFds(1), baLine, New IntPtr(baLine.Length))
    End Sub

End Module
