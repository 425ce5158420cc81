<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What Form1 does, run on the form shown as the program shows it (Form1_Load included), by
''' clicking its buttons and menu items.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Fixed date used as the calendar selection, so the expected results do not depend on the day
    ''' the tests run. Each range is derived from it with AddDays: a term of N days ends at
    ''' D.AddDays(N - 1), because the start day counts as one, so 30 gives D to D+29.
    ''' </summary>
    Private Shared ReadOnly D As New Date(2024, 2, 20)

    ''' <summary>
    ''' Stores the language code in settings before the form is built, so the Form1_Load that runs
    ''' on Show applies it. The tests pass "EN", "RU" or "UA".
    ''' </summary>
    Private Shared Function Shown(Optional Language As String = "UA") As Form1
        WindowsApplication1.My.Settings.mnuLanguage = Language
        Dim f As New Form1
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' Searches the whole control tree because searchAllChildren is True. It is used for controls
    ''' reached only by name, such as TextBox1, Button3 and SelectLanguage. It throws if no control
    ''' matches, since it takes element zero of the result.
    ''' </summary>
    Private Shared Function Ctl(Of T As Control)(f As Form, Name As String) As T
        Return CType(f.Controls.Find(Name, True)(0), T)
    End Function

    ''' <summary>Runs Click and returns the text of the message box that it shows, closing it.</summary>
    Private Shared Function MessageOf(Click As Action) As String
        ' Stays Nothing if no form with the field is open at any tick while Click runs.
        Dim Text As String = Nothing
        ' The message box is modal, so Click does not return while it is open. The timer still
        ' ticks on the UI thread through the box's own message loop, and that is how the handler
        ' can read and close the box before Click returns.
        Dim Timer As New Timer With {.Interval = 200}
        AddHandler Timer.Tick, Sub()
                                   For Each Box As Form In Application.OpenForms
                                       ' A form counts as the message box only if its type has a
                                       ' private instance field named msgbox_text. The text is
                                       ' taken from the first such form found.
                                       Dim Field = Box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                                       If Field IsNot Nothing Then
                                           Text = CStr(Field.GetValue(Box))
                                           ' Stopping before closing keeps a later tick from
                                           ' running the handler again.
                                           Timer.Stop()
                                           Box.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        Timer.Start()
        Click()
        Timer.Dispose()
        Return Text
    End Function

    <Fact>
    Public Sub Calculate_GivesRangeCountingTheDay_ClampsAndResetsZero()
        Using f = Shown()
            Dim TextBox1 = Ctl(Of TextBox)(f, "TextBox1")
            ' A zero term is not kept. Calculate resets it to 30 and leaves both result boxes
            ' empty.
            f.ComboBox1.Text = "0"
            f.Button1.PerformClick()
            Assert.Equal("30", f.ComboBox1.Text)
            Assert.Equal("", TextBox1.Text & f.TextBox2.Text)

            ' With 30 days selected from D, the range runs from D to D+29.
            f.MonthCalendar1.SetDate(D)
            f.Button1.PerformClick()
            Assert.Equal(CStr(D), TextBox1.Text)
            Assert.Equal(D.AddDays(29).ToShortDateString, f.TextBox2.Text)

            ' A negative term counts backwards, and D becomes the end: -30 gives D-29 to D.
            f.ComboBox1.Text = "-30"
            f.Button1.PerformClick()
            Assert.Equal(D.AddDays(-29).ToShortDateString, TextBox1.Text)
            Assert.Equal(CStr(D), f.TextBox2.Text)

            ' Entering 5000 is already clamped to 3650 before Calculate is clicked, and the range
            ' then ends at D+3649.
            f.ComboBox1.Text = "5000"
            Assert.Equal("3650", f.ComboBox1.Text)
            f.Button1.PerformClick()
            Assert.Equal(D.AddDays(3649).ToShortDateString, f.TextBox2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Copy_PutsRangeOnClipboard_EmptyFieldAsSpace()
        Using f = Shown()
            ' With no result yet, both fields are empty. The copied text still has its " — "
            ' separator, and each empty field shows as a space.
            f.Button2.PerformClick()
            Assert.Equal("  —  ", Clipboard.GetText())

            f.MonthCalendar1.SetDate(D)
            f.Button1.PerformClick()
            f.Button2.PerformClick()
            Assert.Equal(CStr(D) & " — " & D.AddDays(29).ToShortDateString, Clipboard.GetText())
        End Using
    End Sub

    <Fact>
    Public Sub Today_And_EndDate_MoveCalendarAndClearResult()
        Using f = Shown()
            Dim TextBox1 = Ctl(Of TextBox)(f, "TextBox1")
            f.MonthCalendar1.SetDate(D)
            f.Button1.PerformClick()
            ' Button4 moves the selection to the range's end date, D+29, and clears both result
            ' boxes.
            f.Button4.PerformClick()
            Assert.Equal(D.AddDays(29), f.MonthCalendar1.SelectionStart)
            Assert.Equal("", TextBox1.Text & f.TextBox2.Text)

            f.Button1.PerformClick()
            ' Button3 selects Today and also clears the result.
            Ctl(Of Button)(f, "Button3").PerformClick()
            Assert.Equal(Today, f.MonthCalendar1.SelectionStart)
            Assert.Equal("", TextBox1.Text & f.TextBox2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NewDate_ClearsResult_OnBothCalendars()
        Using f = Shown()
            f.Button1.PerformClick()
            ' Both calendars are calculated first, so that changing each calendar's selection is
            ' seen to clear its own pair of result boxes.
            f.Button6.PerformClick()
            f.MonthCalendar1.SetDate(D)
            f.MonthCalendar2.SetDate(D)
            Assert.Equal("", Ctl(Of TextBox)(f, "TextBox1").Text & f.TextBox2.Text & f.TextBox3.Text & f.TextBox4.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TwoCalendars_WidenTheForm_OneCalendarUndoesIt()
        Using f = Shown()
            ' The form is 370 wide with one calendar. Button5 adds the second calendar, widens the
            ' form to 732 and hides itself. Button10 undoes both changes.
            Assert.Equal(370, f.Width)
            f.Button5.PerformClick()
            Assert.Equal(732, f.Width)
            Assert.False(f.Button5.Visible)
            f.Button10.PerformClick()
            Assert.Equal(370, f.Width)
            Assert.True(f.Button5.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Calendar2_CalculateCopyTodayAndEndDate()
        Using f = Shown()
            f.Button5.PerformClick()
            f.MonthCalendar2.SetDate(D)
            ' The second calendar's buttons repeat the first calendar's. -10 from D gives D-9 to
            ' D, Button7 copies, Button9 moves to the end date and clears, and Button8 selects
            ' today.
            f.ComboBox2.Text = "-10"
            f.Button6.PerformClick()
            Assert.Equal(D.AddDays(-9).ToShortDateString, f.TextBox3.Text)
            Assert.Equal(CStr(D), f.TextBox4.Text)
            f.Button7.PerformClick()
            Assert.Equal(f.TextBox3.Text & " — " & f.TextBox4.Text, Clipboard.GetText())

            f.ComboBox2.Text = "10"
            f.Button6.PerformClick()
            f.Button9.PerformClick()
            Assert.Equal(D.AddDays(9), f.MonthCalendar2.SelectionStart)
            Assert.Equal("", f.TextBox3.Text & f.TextBox4.Text)

            f.Button8.PerformClick()
            Assert.Equal(Today, f.MonthCalendar2.SelectionStart)
        End Using
    End Sub

    <Fact>
    Public Sub Language_RelabelsTheForm_AndIsStored()
        Using f = Shown("UA")
            Dim Picker = Ctl(Of ComboBox)(f, "SelectLanguage")
            ' A choice in the picker is stored in settings at once, and the captions of buttons,
            ' menu items and group boxes change without a restart.
            Picker.SelectedItem = "EN"
            Assert.Equal("EN", WindowsApplication1.My.Settings.mnuLanguage)
            Assert.Equal("Calculate", f.Button1.Text)
            Assert.Equal("About", f.mnuAbout.Text)
            Assert.Equal("Calendar 1", f.GroupBox1.Text)

            Picker.SelectedItem = "UA"
            Assert.Equal("UA", WindowsApplication1.My.Settings.mnuLanguage)
            Assert.Equal("Підрахувати", f.Button1.Text)
            Assert.Equal("Про програму", f.mnuAbout.Text)
            Assert.Equal("Календар 1", f.GroupBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Start_RestoresTheSavedLanguage()
        ' On start, the saved code appears in the picker and its captions are applied.
        Using f = Shown("RU")
            Assert.Equal("RU", Ctl(Of ComboBox)(f, "SelectLanguage").Text)
            Assert.Equal("Рассчитать", f.Button1.Text)
            Assert.Equal("Календарь 2", f.GroupBox2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Trans_KeepsTheCurrentText_WhereTheFileHasNoValue()
        ' Trans returns the given default when the key or section is absent, when no file exists
        ' for the language, or when Lang is empty. Lang is shared state, which is one reason tests
        ' run one at a time. This test leaves Lang empty.
        IniFile.Lang = "English"
        Assert.Equal("-", IniFile.Trans("Form1", "Label5", "-"))
        Assert.Equal("x", IniFile.Trans("Form2", "Button1", "x"))
        IniFile.Lang = "German"
        Assert.Equal("x", IniFile.Trans("Form1", "Button1", "x"))
        IniFile.Lang = ""
        Assert.Equal("x", IniFile.Trans("Form1", "Button1", "x"))
    End Sub

    <Fact>
    Public Sub AlwaysOnTop_TogglesTopMost()
        Using f = Shown()
            ' Each click flips TopMost, starting from False.
            f.mnuAbove.PerformClick()
            Assert.True(f.TopMost)
            f.mnuAbove.PerformClick()
            Assert.False(f.TopMost)
        End Using
    End Sub

    <Fact>
    Public Sub Exit_EndsTheProgram_AndTheChosenLanguageIsSaved()
        ' Saving "UA" first means the final reload can read "EN" only if exiting saved it.
        WindowsApplication1.My.Settings.mnuLanguage = "UA"
        WindowsApplication1.My.Settings.Save()
        ' Run blocks in its message loop, so the language change and the Exit click come from a
        ' timer tick once the form is open.
        Dim Timer As New Timer With {.Interval = 200}
        AddHandler Timer.Tick, Sub()
                                   Timer.Stop()
                                   ' The first open form is taken to be the Form1 that Run
                                   ' started.
                                   Dim f = CType(Application.OpenForms(0), Form1)
                                   Ctl(Of ComboBox)(f, "SelectLanguage").SelectedItem = "EN"
                                   f.mnuExit.PerformClick()
                               End Sub
        Timer.Start()
        ' Ending the process (End) would stop the run with no failure reported.
        Dim Ended As EventHandler = Sub() Environment.FailFast("Exit ended the test run")
        ' The handler is removed once Run returns, so FailFast fires only if the process exits
        ' during Run.
        AddHandler AppDomain.CurrentDomain.ProcessExit, Ended
        WindowsApplication1.My.Application.Run({})
        RemoveHandler AppDomain.CurrentDomain.ProcessExit, Ended
        Timer.Dispose()
        ' Reload rereads the stored settings, so the assertion checks what was persisted rather
        ' than the in-memory value.
        WindowsApplication1.My.Settings.Reload()
        Assert.Equal("EN", WindowsApplication1.My.Settings.mnuLanguage)
    End Sub

    <Fact>
    Public Sub About_IsInTheChosenLanguage()
        Using f = Shown("EN")
            ' The About text follows the language stored before the form was created.
            Assert.Contains("Terms can be set in the range", MessageOf(AddressOf f.mnuAbout.PerformClick))
        End Using
        Using f = Shown("RU")
            Assert.Contains("Сроки можно задавать", MessageOf(AddressOf f.mnuAbout.PerformClick))
        End Using
    End Sub

    <Fact>
    Public Sub WriteMail_WithoutMailProgram_CopiesAddressAndSaysSo()
        Using f = Shown("UA")
            ' When no mail program is found, the menu item shows a not-found message and puts the
            ' contact address on the clipboard.
            Assert.Contains("Поштовий клієнт не знайдено!", MessageOf(AddressOf f.mnuMail.PerformClick))
            Assert.Equal("mail@symetro.example", Clipboard.GetText())
        End Using
    End Sub

End Class
