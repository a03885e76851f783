' A WinForms reminder tool keeps timed notes in Inf.txt beside the executable, one per line as a
' date string, a "|" and the note text. LoadInf reads that file into the two-row array ArrStrInf,
' sorts it by time with SortArr and rebuilds the list. The add, change and delete handlers each
' rewrite the whole file and then call LoadInf again, so the file is the only lasting store.
' TmrRef reloads the list on every tick and restores the selection from LstIdx, while Tmr alerts
' for each note that falls due within the lead time. Reminder settings move from the controls into
' fields only when the apply button is pressed.
Imports System.IO
Imports System.Text
Imports System.Runtime.InteropServices


Public Class FrmMain
    ''' <summary>
    ''' Only SND_FILENAME is passed, so the name is read as a wave file path and the call plays
    ''' synchronously, returning after the sound ends; a timer tick waits for each sound in turn.
    ''' </summary>
    Declare Auto Function PlaySound Lib "winmm.dll" Alias "PlaySound" _
   (ByVal lpszSoundName As String, ByVal hModule As Integer, _
   ByVal dwFlags As Integer) As Integer
    Const SND_FILENAME As Integer = &H20000
    Const SND_ALIAS As Integer = &H10000
    Const SND_SYNC As Integer = &H0
    ''' <summary>
    ''' Row 0 holds the due-time strings and row 1 the note texts, one column per note; columns are
    ''' used because ReDim Preserve can only grow the last dimension.
    ''' </summary>
    Dim ArrStrInf(1, 0) As String
    ''' <summary>
    ''' Remembers the last list selection so TmrRef_Tick can reselect it after each rebuild; -1
    ''' means nothing is selected.
    ''' </summary>
    Dim LstIdx As Integer = -1

    ''' <summary>
    ''' Carries the leftover seconds of a note's remaining time from the first BtnChg click to the
    ''' second, so saving keeps them.
    ''' </summary>
    Dim IntSecd As Integer
    ''' <summary>
    ''' Lead time in minutes: a note alerts only while it is due within this many minutes.
    ''' </summary>
    Dim IntRmdBf As Integer
    ''' <summary>
    ''' Seconds between Tmr ticks, and so between repeated alerts.
    ''' </summary>
    Dim IntRmdItv As Integer
    Dim IntRmdTmrs As Integer
    Dim IntRing As Integer
    ''' <summary>
    ''' Alert kinds: restore the window, show a message box, show a tray balloon. At load only the
    ''' balloon is on.
    ''' </summary>
    Dim IsRmd1 As Boolean
    Dim IsRmd2 As Boolean
    Dim IsRmd3 As Boolean
    Dim IsRmd4 As Boolean

    ''' <summary>
    ''' Negative input means the time has passed, so a different direction word is chosen and the
    ''' magnitude is formatted.
    ''' </summary>
    Function Secd2MintHour(ByVal IntSecd As Integer) As String
        Dim IntHour, IntMint, IntRemSecd, IntFlipSecd As Integer
        Dim StrDirct As String
        If IntSecd >= 0 Then
            StrDirct = "还有"
            IntFlipSecd = IntSecd
        Else
            StrDirct = "已过去"
            IntFlipSecd = -IntSecd
        End If
        IntRemSecd = IntFlipSecd Mod 60
        ' In VB "\" binds tighter than Mod, so this is whole minutes Mod 60. For 3725 seconds:
        ' remainder 5, 3720 \ 60 = 62 Mod 60 = 2, hours 1, giving "还有01小时02分". Seconds are
        ' dropped.
        IntMint = (IntFlipSecd - IntRemSecd) \ 60 Mod 60
        ' Hours are not capped; D2 is only a minimum width, so 100 hours prints as "100".
        IntHour = (IntFlipSecd - IntRemSecd) \ 60 \ 60
        Return StrDirct & String.Format("{0:D2}", IntHour) & "小时" & String.Format("{0:D2}", IntMint) & "分"
    End Function

    Sub LoadInf()
        ' A column bound of -1 leaves zero notes, so an empty or missing file yields UBound -1 and
        ' every loop over the notes is skipped.
        ReDim ArrStrInf(1, -1)
        Lst.Items.Clear()
        Dim AllInf As String = ""
        Try
            ' A missing or unreadable file is treated as having no notes.
            AllInf = (File.ReadAllText(Application.StartupPath & "\Inf.txt", Encoding.UTF8))
        Catch ex As Exception
            AllInf = ""
        End Try
        ' The trailing CrLf leaves an empty last element, and deletes can leave blank lines; the
        ' empty-string test below skips both.
        Dim ArrInfs() As String = Split(AllInf, vbCrLf)
        Dim CntInfs As Integer = 0
        For i = 0 To UBound(ArrInfs, 1)
            If ArrInfs(i) <> "" Then
                ReDim Preserve ArrStrInf(1, CntInfs)
                ' A line with no "|" throws here. The note keeps any further "|".
                ArrStrInf(0, CntInfs) = Split(ArrInfs(i), "|")(0)
                ' The limit of 2 keeps everything after the first "|" as the note.
                ArrStrInf(1, CntInfs) = Split(ArrInfs(i), "|", 2)(1)
                CntInfs = CntInfs + 1
            End If
        Next
        ' The array reference is passed, so the swaps in SortArr reorder ArrStrInf itself.
        SortArr(ArrStrInf)
        For CntInfs = 0 To ArrStrInf.GetUpperBound(1)
            ' The remaining time is recomputed against Now on every reload, which is how the
            ' countdown advances with TmrRef. CDate parses with the current culture, matching the
            ' CStr used when the note was written.
            Lst.Items.Add("成熟时间：" & CDate(ArrStrInf(0, CntInfs)).ToString("MM-dd HH:mm") & "   " & Secd2MintHour(DateDiff(DateInterval.Second, Now(), CDate(ArrStrInf(0, CntInfs)))) & "   " & ArrStrInf(1, CntInfs))
        Next
    End Sub

    ''' <summary>
    ''' Bubble sort by due time, with each pass walking down from the end to move the earliest
    ''' remaining date into column CntBig. For [3,1,2] the first pass gives [1,3,2], the second
    ''' gives [1,2,3], and the third swaps nothing and exits early.
    ''' </summary>
    Sub SortArr(ByVal ArrStr(,))
        Dim BoolSwapped As Boolean
        For CntBig = 0 To ArrStr.GetUpperBound(1)
            BoolSwapped = False
            For CntSmall = ArrStr.GetUpperBound(1) - 1 To CntBig Step -1
                If CDate(ArrStr(0, CntSmall + 1)) < CDate(ArrStr(0, CntSmall)) Then
                    Dim TmpStr0, TmpStr1 As String
                    TmpStr0 = ArrStr(0, CntSmall + 1)
                    TmpStr1 = ArrStr(1, CntSmall + 1)
                    ArrStr(0, CntSmall + 1) = ArrStr(0, CntSmall)
                    ArrStr(1, CntSmall + 1) = ArrStr(1, CntSmall)
                    ArrStr(0, CntSmall) = TmpStr0
                    ArrStr(1, CntSmall) = TmpStr1
                    BoolSwapped = True
                End If
            Next
            If Not BoolSwapped Then Exit Sub
        Next
    End Sub

    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load errors are ignored so the form still opens.
        Try : LoadInf() : Catch ex As Exception : End Try
        TxtHour.Items.Clear()
        TxtMint.Items.Clear()
        For CntHour = 0 To 72
            TxtHour.Items.Add(CntHour)
        Next
        For CntMint = 0 To 59
            TxtMint.Items.Add(CntMint)
        Next
        LstRing.Items.Clear()
        LstRing.Items.Add("无")
        LstRing.Items.Add("啊哦")
        LstRing.Items.Add("滴滴")
        LstRing.Items.Add("飞翔")
        LstRing.Items.Add("叮咚")
        ' Index 4 is the last sound in the list.
        LstRing.SelectedIndex = 4
        BtnAdd.Enabled = False
        BtnChg.Enabled = False
        BtnDel.Enabled = False
        BtnRmdAply.Enabled = False
        ' Initial settings come from the text boxes' starting text; CInt throws if that text is
        ' not numeric.
        IntRmdBf = CInt(TxtRmdBf.Text)
        IntRmdItv = CInt(TxtRmdItv.Text)
        IntRmdTmrs = CInt(TxtRmdTmrs.Text)
        IntRing = LstRing.SelectedIndex
        IsRmd1 = False
        IsRmd2 = False
        IsRmd3 = True
        IsRmd4 = False
        ' Interval is in milliseconds, so 30 seconds becomes 30000.
        Tmr.Interval = IntRmdItv * 1000
        Tmr.Enabled = True
        Tmr.Start()
        TmrRef.Enabled = True
        TmrRef.Start()

        ' Opens a web page in the default browser; any failure is ignored.
        Try : System.Diagnostics.Process.Start("http://www.galrito.example/Url/TmRmd") : Catch ex As Exception : End Try
    End Sub

    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        TmrRef.Stop()
        TmrRef.Enabled = False
        Tmr.Stop()
        Tmr.Enabled = False
        ' Disposing the tray icon removes it from the notification area before End stops the
        ' process.
        NtfIco.Dispose()
        End
    End Sub

    Private Sub TmrRef_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrRef.Tick
        Try
            LoadInf()
            ' Clearing the list drops the selection, so it is restored here; this raises
            ' SelectedIndexChanged again. If the list has shrunk below the saved index, the
            ' exception is swallowed.
            Lst.SelectedIndex = LstIdx
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Tmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tmr.Tick
        For CntInfs = 0 To UBound(ArrStrInf, 2)
            ' Notes that are already past give a negative value and never alert. With a 5-minute
            ' lead and a 30-second interval, a note alerts on each tick during its last 300
            ' seconds, so about ten times.
            Dim TmpSecd As Integer = DateDiff(DateInterval.Second, Now(), CDate(ArrStrInf(0, CntInfs)))
            If TmpSecd >= 0 AndAlso TmpSecd <= IntRmdBf * 60 Then
                If IsRmd1 Then Me.Show() : Me.WindowState = FormWindowState.Normal
                If IsRmd2 Then MsgBox(ArrStrInf(1, CntInfs), MsgBoxStyle.OkOnly, "提示")
                ' The balloon is requested for 3000 ms.
                If IsRmd3 Then NtfIco.BalloonTipTitle = "提示" : NtfIco.BalloonTipText = ArrStrInf(1, CntInfs) & " " : NtfIco.ShowBalloonTip(3000)
                If IsRmd4 Then
                End If
                ' One sound plays per due note per tick; the indexes follow the order in which
                ' FrmMain_Load filled LstRing.
                Select Case IntRing
                    Case 0
                    Case 1
                        PlaySound("Msg1.wav", 0, SND_FILENAME)
                    Case 2
                        PlaySound("Msg2.wav", 0, SND_FILENAME)
                    Case 3
                        PlaySound("Msg3.wav", 0, SND_FILENAME)
                    Case 4
                        PlaySound("Msg4.wav", 0, SND_FILENAME)
                End Select
            End If
        Next
    End Sub

    Private Sub FrmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Minimising hides the window, leaving only the tray icon, which restores it on
        ' double-click.
        If Me.WindowState = FormWindowState.Minimized Then Me.Hide()
    End Sub

    Private Sub NtfIco_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NtfIco.DoubleClick
        Me.Show()
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        Dim StrHour, StrMint, StrAllInf As String
        ' Text that is not numeric falls back to 0.
        Try : StrHour = CInt(TxtHour.Text) : Catch ex As Exception : StrHour = 0 : End Try
        Try : StrMint = CInt(TxtMint.Text) : Catch ex As Exception : StrMint = 0 : End Try
        If File.Exists(Application.StartupPath & "\Inf.txt") Then
            StrAllInf = (File.ReadAllText(Application.StartupPath & "\Inf.txt", Encoding.UTF8))
        Else
            StrAllInf = ""
        End If
        ' The due time is now plus the chosen hours and minutes, keeping Now's seconds, and is
        ' written by CStr in the current culture's date format.
        StrAllInf = StrAllInf & (CStr(Now.AddHours(CInt(StrHour)).AddMinutes(CInt(StrMint))) & "|" & TxtCont.Text & vbCrLf)
        File.WriteAllText(Application.StartupPath & "\Inf.txt", StrAllInf, Encoding.UTF8)
        TxtHour.Text = ""
        TxtMint.Text = ""
        TxtCont.Text = ""
        ' Clearing the three fields raised their TextChanged handlers, which enabled BtnAdd, so it
        ' is disabled again after them.
        BtnAdd.Enabled = False
        LoadInf()
    End Sub

    Private Sub BtnChg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnChg.Click
        ' The button text serves as the mode: the first click loads the selected note into the
        ' fields and locks the list, and the second click saves it.
        Dim IdxChg As Integer = Lst.SelectedIndex
        If BtnChg.Text = "修改" Then
            Dim TmpSecd As Integer = DateDiff(DateInterval.Second, Now(), CDate(ArrStrInf(0, IdxChg)))
            ' For 5000 seconds left: 5000 \ 3600 = 1 hour, 1400 \ 60 = 23 minutes, and 20 seconds
            ' are kept in IntSecd.
            TxtHour.Text = TmpSecd \ 3600
            TxtMint.Text = (TmpSecd Mod 3600) \ 60
            IntSecd = TmpSecd Mod 60
            TxtCont.Text = ArrStrInf(1, IdxChg)
            Lst.Enabled = False
            BtnAdd.Enabled = False
            BtnDel.Enabled = False
            BtnChg.Text = "保存"
        Else
            ' The array holds the file's line text unchanged, so this rebuilds the exact line to
            ' remove.
            Dim StrFind As String = ArrStrInf(0, IdxChg) & "|" & ArrStrInf(1, IdxChg)
            Dim AllInf, StrHour, StrMint As String
            Try : StrHour = CInt(TxtHour.Text) : Catch ex As Exception : StrHour = 0 : End Try
            Try : StrMint = CInt(TxtMint.Text) : Catch ex As Exception : StrMint = 0 : End Try
            AllInf = (File.ReadAllText(Application.StartupPath & "\Inf.txt", Encoding.UTF8))
            ' Replace removes every identical line, so duplicates go together; collapsing the
            ' double CrLf drops the empty line that is left.
            AllInf = AllInf.Replace(StrFind, "").Replace(vbCrLf & vbCrLf, vbCrLf)
            ' The edited note is appended at the end, and LoadInf's sort puts it back in order.
            AllInf = AllInf & (CStr(Now.AddHours(StrHour).AddMinutes(StrMint).AddSeconds(IntSecd)) & "|" & TxtCont.Text & vbCrLf)
            File.WriteAllText(Application.StartupPath & "\Inf.txt", AllInf, Encoding.UTF8)
            Lst.Enabled = True
            TxtHour.Text = ""
            TxtMint.Text = ""
            TxtCont.Text = ""
            BtnAdd.Enabled = False
            BtnChg.Enabled = False
            BtnDel.Enabled = False
            BtnChg.Text = "修改"
            LoadInf()
        End If
    End Sub

    Private Sub BtnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDel.Click
        Dim IdxDel As Integer = Lst.SelectedIndex
        ' Removes the selected note's line from the file in the same way BtnChg does.
        Dim StrFind As String = ArrStrInf(0, IdxDel) & "|" & ArrStrInf(1, IdxDel)
        Dim AllInf As String
        AllInf = (File.ReadAllText(Application.StartupPath & "\Inf.txt", Encoding.UTF8))
        AllInf = AllInf.Replace(StrFind, "").Replace(vbCrLf & vbCrLf, vbCrLf)
        File.WriteAllText(Application.StartupPath & "\Inf.txt", AllInf, Encoding.UTF8)
        BtnChg.Enabled = False
        BtnDel.Enabled = False
        LoadInf()
    End Sub

    ''' <summary>
    ''' Change and delete are enabled only while a note is selected.
    ''' </summary>
    Private Sub Lst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lst.SelectedIndexChanged
        If Lst.SelectedIndex = -1 Then
            BtnChg.Enabled = False
            BtnDel.Enabled = False
        Else
            BtnChg.Enabled = True
            BtnDel.Enabled = True
        End If
        LstIdx = Lst.SelectedIndex
    End Sub

    Private Sub TxtHour_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtHour.TextChanged
        ' In save mode these handlers leave BtnAdd disabled, so editing a note being changed
        ' cannot also add it.
        If BtnChg.Text = "修改" Then BtnAdd.Enabled = True
    End Sub

    Private Sub TxtMint_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMint.TextChanged
        If BtnChg.Text = "修改" Then BtnAdd.Enabled = True
    End Sub

    Private Sub TxtCont_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCont.TextChanged
        If BtnChg.Text = "修改" Then BtnAdd.Enabled = True
    End Sub

    Private Sub BtnRingPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRingPlay.Click
        Select Case LstRing.SelectedIndex
            Case 0
            Case 1
                PlaySound("Msg1.wav", 0, SND_FILENAME)
            Case 2
                PlaySound("Msg2.wav", 0, SND_FILENAME)
            Case 3
                PlaySound("Msg3.wav", 0, SND_FILENAME)
            Case 4
                PlaySound("Msg4.wav", 0, SND_FILENAME)
        End Select
    End Sub

    ''' <summary>
    ''' Copies the controls into the fields and restarts Tmr so the new interval takes effect.
    ''' Interval is set inside Try because a value below 1 throws.
    ''' </summary>
    Private Sub BtnRmdAply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRmdAply.Click
        IntRmdBf = CInt(TxtRmdBf.Text)
        IntRmdItv = CInt(TxtRmdItv.Text)
        IntRmdTmrs = CInt(TxtRmdTmrs.Text)
        IntRing = LstRing.SelectedIndex
        IsRmd1 = ChkRmd1.Checked
        IsRmd2 = ChkRmd2.Checked
        IsRmd3 = ChkRmd3.Checked
        IsRmd4 = ChkRmd4.Checked
        Tmr.Stop()
        Tmr.Enabled = False
        Try : Tmr.Interval = IntRmdItv * 1000 : Catch ex As Exception : End Try
        Tmr.Enabled = True
        Tmr.Start()
        BtnRmdAply.Enabled = False
    End Sub

    Private Sub TxtRmdBf_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtRmdBf.TextChanged
        BtnRmdAply.Enabled = True
        ' Count = lead minutes × 60 \ interval + 1; for 5 minutes and 30 seconds that is 300 \ 30
        ' + 1 = 11. Text that is not numeric, or an interval of zero, throws and leaves the count
        ' unchanged.
        Try : TxtRmdTmrs.Text = CInt(TxtRmdBf.Text) * 60 \ CInt(TxtRmdItv.Text) + 1 : Catch ex As Exception : End Try
    End Sub

    Private Sub TxtRmdTmrs_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtRmdTmrs.TextChanged
        BtnRmdAply.Enabled = True
    End Sub

    Private Sub TxtRmdItv_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtRmdItv.TextChanged
        BtnRmdAply.Enabled = True
        Try : TxtRmdTmrs.Text = CInt(TxtRmdBf.Text) * 60 \ CInt(TxtRmdItv.Text) + 1 : Catch ex As Exception : End Try
    End Sub

    Private Sub LstRing_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstRing.SelectedIndexChanged
        BtnRmdAply.Enabled = True
    End Sub

    Private Sub ChkRmd1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkRmd1.CheckedChanged
        BtnRmdAply.Enabled = True
    End Sub

    Private Sub ChkRmd2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkRmd2.CheckedChanged
        BtnRmdAply.Enabled = True
    End Sub

    Private Sub ChkRmd3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkRmd3.CheckedChanged
        BtnRmdAply.Enabled = True
    End Sub

    Private Sub ChkRmd4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkRmd4.CheckedChanged
        BtnRmdAply.Enabled = True
    End Sub
    ''' <summary>
    ''' Hides the window just as minimising does.
    ''' </summary>
    Private Sub Menu_Optn_Min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Optn_Min.Click
        Me.WindowState = FormWindowState.Minimized
        Me.Hide()
    End Sub

    Private Sub Menu_Optn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Optn_Exit.Click
        Me.Close()
    End Sub

    Private Sub Menu_Tool_NoSrch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Tool_NoSrch.Click

    End Sub

    Private Sub Menu_Cfg_Cfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Cfg_Cfg.Click

    End Sub

    Private Sub Menu_About_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_About_Help.Click

    End Sub

    Private Sub Menu_About_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_About_Update.Click
        Try : System.Diagnostics.Process.Start("http://www.galrito.example/Url/TmRmd?Ver=091106") : Catch ex As Exception : End Try
    End Sub

    Private Sub Menu_About_About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_About_About.Click
        ' Shows the default instance of FrmAbout without blocking this form.
        My.Forms.FrmAbout.Show()
    End Sub

    Private Sub MenuNtf_Show_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuNtf_Show.Click
        Me.Show()
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub MenuNtf_Hide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuNtf_Hide.Click
        ' Same as the minimise menu item: the window hides, leaving only the tray icon.
        Me.WindowState = FormWindowState.Minimized
        Me.Hide()
    End Sub

    Private Sub MenuNtf_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuNtf_Exit.Click
        Me.Close()
    End Sub


End Class
