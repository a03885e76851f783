''' <summary>One test a job of FrmMain, driven through its own controls and handlers.</summary>
Public Class FrmMainTests

    ''' <summary>A line of Inf.txt for an entry ripening minutes from now.</summary>
    Private Shared Function Entry(ByVal minutes As Double, ByVal note As String) As String
        ' Builds one Inf.txt line as the ripening time, a "|", the note and a CRLF; the time is
        ' written with CStr, so it uses the current culture's date format.
        Return CStr(Now.AddMinutes(minutes)) & "|" & note & vbCrLf
    End Function

    <Fact>
    Sub StartFillsListsStartsTimersAndListsEntries()
        Ui.Run(Entry(90, "白菜"), Sub(f)
            Assert.Equal({"无", "啊哦", "滴滴", "飞翔", "叮咚"}, f.LstRing.Items.Cast(Of String)())
            Assert.Equal("叮咚", f.LstRing.Text)
            ' The hour box offers 0 to 72, so 73 items, and the minute box offers 0 to 59.
            Assert.Equal(Enumerable.Range(0, 73), f.TxtHour.Items.Cast(Of Integer)())
            Assert.Equal(Enumerable.Range(0, 60), f.TxtMint.Items.Cast(Of Integer)())
            Assert.True(f.Tmr.Enabled AndAlso f.TmrRef.Enabled)
            Assert.Equal(30000, f.Tmr.Interval)
            Assert.NotNull(f.NtfIco.Icon)
            ' An entry 90 minutes ahead shows 01小时29分 or 30分, depending on how many seconds have
            ' passed since the entry was written.
            Assert.Matches("^成熟时间：\d\d-\d\d \d\d:\d\d   还有01小时(29|30)分   白菜$", f.Lst.Items(0))
        End Sub)
    End Sub

    <Fact>
    Sub AddAppendsLinesAndListsThemSortedWithBlankHoursAsZero()
        Ui.Run("", Sub(f)
            f.TxtHour.Text = "1" : f.TxtMint.Text = "30" : f.TxtCont.Text = "白菜"
            f.BtnAdd.PerformClick()
            ' A blank hour box counts as zero hours, so this entry ripens in 5 minutes.
            f.TxtHour.Text = "" : f.TxtMint.Text = "5" : f.TxtCont.Text = "萝卜"
            f.BtnAdd.PerformClick()
            Dim lines = Inf().Split({vbCrLf}, StringSplitOptions.None)
            ' Each note is the text after the first "|"; the last element is empty because the
            ' file ends with a CRLF.
            Assert.Equal({"白菜", "萝卜", ""}, lines.Select(Function(l) l.Substring(l.IndexOf("|") + 1)))
            Assert.InRange(CDate(lines(0).Split("|"c)(0)), Now.AddMinutes(89), Now.AddMinutes(90))
            Assert.InRange(CDate(lines(1).Split("|"c)(0)), Now.AddMinutes(4), Now.AddMinutes(5))
            ' The list is sorted by ripening time, so the 5-minute entry comes before the
            ' 90-minute one even though it was added second.
            Assert.EndsWith("   萝卜", f.Lst.Items(0))
            Assert.EndsWith("   白菜", f.Lst.Items(1))
        End Sub)
    End Sub

    <Fact>
    Sub ChangeReplacesTheSelectedLineKeepingTheSubMinutePart()
        Dim kept = Entry(10, "萝卜"), old = Entry(60, "白菜")
        Ui.Run(kept & old, Sub(f)
            f.Lst.SelectedIndex = 1
            f.BtnChg.PerformClick()
            Assert.Equal("保存", f.BtnChg.Text)
            Assert.Equal("白菜", f.TxtCont.Text)
            ' Adds one hour to the hour box that the first click filled in; the seconds of the old
            ' time must survive this edit.
            f.TxtHour.Text = CInt(f.TxtHour.Text) + 1 : f.TxtCont.Text = "茄子"
            f.BtnChg.PerformClick()
            Assert.Equal("修改", f.BtnChg.Text)
            Assert.StartsWith(kept, Inf())
            Dim changed = Inf().Substring(kept.Length).Split("|"c)
            Assert.Equal("茄子" & vbCrLf, changed(1))
            ' The saved time should be the old time plus one hour, within one second either way.
            Assert.InRange(DateDiff(DateInterval.Second, CDate(old.Split("|"c)(0)).AddHours(1), CDate(changed(0))), -1, 1)
            Assert.EndsWith("   茄子", f.Lst.Items(1))
        End Sub)
    End Sub

    <Fact>
    Sub DeleteRemovesOnlyTheSelectedLineWholeEvenWithASeparatorInTheNote()
        ' The note holds a "|", so deleting must drop the whole line rather than split it at the
        ' separator.
        Dim kept = Entry(10, "萝卜|二号")
        Ui.Run(kept & Entry(60, "白菜|一号"), Sub(f)
            f.Lst.SelectedIndex = 1
            f.BtnDel.PerformClick()
            Assert.Equal(kept, Inf())
            Assert.Equal(1, f.Lst.Items.Count)
            Assert.EndsWith("   萝卜|二号", f.Lst.Items(0))
        End Sub)
    End Sub

    <Fact>
    Sub RefreshTickRereadsTheFileKeepsTheSelectionAndSurvivesAMalformedLine()
        Ui.Run(Entry(10, "萝卜"), Sub(f)
            f.Lst.SelectedIndex = 0
            ' The new line is added behind the form's back, so it only appears once TmrRef's tick
            ' rereads the file.
            File.AppendAllText(Ui.InfPath, Entry(60, "白菜"), System.Text.Encoding.UTF8)
            Ui.Tick(f, "TmrRef_Tick")
            Assert.Equal(2, f.Lst.Items.Count)
            Assert.Equal(0, f.Lst.SelectedIndex)
            ' A line with no "|" must leave the list empty without throwing.
            File.WriteAllText(Ui.InfPath, "白菜" & vbCrLf)
            Ui.Tick(f, "TmrRef_Tick")
            Assert.Equal(0, f.Lst.Items.Count)
        End Sub)
    End Sub

    <Fact>
    Sub AlertTickRingsAndShowsTheBalloonOnlyInsideTheWindow()
        ' The entry that ripened a minute ago is left out of the balloon, and only the one 30
        ' seconds ahead is named, followed by a trailing space.
        Ui.Run(Entry(-1, "已熟") & Entry(0.5, "白菜"), Sub(f)
            Assert.Equal("PlaySound Msg4.wav played" & vbLf, Ui.Rung(Sub() Ui.Tick(f, "Tmr_Tick")))
            Assert.Equal("提示", f.NtfIco.BalloonTipTitle)
            Assert.Equal("白菜 ", f.NtfIco.BalloonTipText)
        End Sub)
    End Sub

    <Fact>
    Sub SettingsRecomputeTheCountAndApplyTakesThem()
        Ui.Run(Entry(1.5, "白菜"), Sub(f)
            f.TxtRmdBf.Text = "2"
            ' With a 2-minute lead this shows 5 at the 30-second interval and 7 at 20 seconds,
            ' which in both cases is 120 seconds divided by the interval, plus one.
            Assert.Equal("5", f.TxtRmdTmrs.Text)
            f.TxtRmdItv.Text = "20"
            Assert.Equal("7", f.TxtRmdTmrs.Text)
            ' Edits count only after 应用, so this tick still uses the old settings and plays
            ' nothing for the entry 1.5 minutes away.
            Assert.Equal("", Ui.Rung(Sub() Ui.Tick(f, "Tmr_Tick")))
            f.BtnRmdAply.PerformClick()
            Assert.Equal(20000, f.Tmr.Interval)
            Assert.True(f.Tmr.Enabled)
            Assert.False(f.BtnRmdAply.Enabled)
            Assert.Equal("PlaySound Msg4.wav played" & vbLf, Ui.Rung(Sub() Ui.Tick(f, "Tmr_Tick")))
        End Sub)
    End Sub

    <Fact>
    Sub RingPreviewPlaysTheChosenSoundAndNothingForNone()
        Ui.Run("", Sub(f)
            ' The default ring, 叮咚, plays Msg4.wav, and choosing 无 at index 0 plays nothing.
            Assert.Equal("PlaySound Msg4.wav played" & vbLf, Ui.Rung(AddressOf f.BtnRingPlay.PerformClick))
            f.LstRing.SelectedIndex = 0
            Assert.Equal("", Ui.Rung(AddressOf f.BtnRingPlay.PerformClick))
        End Sub)
    End Sub

    <Fact>
    Sub MinimizeHidesAndTrayShowBringsTheWindowBack()
        Ui.Run("", Sub(f)
            f.Menu_Optn_Min.PerformClick()
            Assert.False(f.Visible)
            f.MenuNtf_Show.PerformClick()
            Assert.True(f.Visible)
            Assert.Equal(FormWindowState.Normal, f.WindowState)
        End Sub)
    End Sub

    <Fact>
    Sub AboutOpensFrmAboutWithTheVersionFromTheTitle()
        Ui.Run("", Sub(f)
            ' The About box opens modeless, so the test can see it while it is visible and then
            ' click its OK button.
            f.Menu_About_About.PerformClick()
            Dim about = TmRmd.My.MyProject.Forms.FrmAbout
            Assert.True(about.Visible)
            Assert.Equal("QQ农场倒计时提醒辅助器 v1.1 Build 091106", about.LblName.Text)
            about.BtnOK.PerformClick()
            Assert.True(about.IsDisposed)
        End Sub)
    End Sub

    <Fact>
    Sub CheckForUpdatesLeavesTheWindowRunning()
        Ui.Run("", Sub(f)
            f.Menu_About_Update.PerformClick()
            Assert.True(f.Visible)
        End Sub)
    End Sub

    <Fact>
    Sub CountdownShowsWholeHoursAndMinutes()
        Ui.Run("", Sub(f)
            ' 3725 seconds is 1 hour, 2 minutes and 5 seconds, and the leftover seconds are
            ' dropped; a negative count reads as time already past.
            Assert.Equal("还有01小时02分", f.Secd2MintHour(3725))
            Assert.Equal("还有03小时40分", f.Secd2MintHour(13200))
            Assert.Equal("已过去00小时45分", f.Secd2MintHour(-2700))
        End Sub)
    End Sub
End Class
