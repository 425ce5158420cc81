''' <summary>
''' Computes inclusive date ranges in two independent panels. Each panel has a calendar, a term in
''' days typed or picked in a combo box, start and end text boxes, and buttons to calculate, copy,
''' reset to today and carry the later date back into the calendar. The combo box TextChanged
''' handlers keep Term1 and Term2 numeric and within -3650..3650. The calculate buttons read those
''' fields and share DateInterval, while calendar changes and key presses or clicks in a term box
''' clear that panel's result boxes. The second panel appears when the form is widened and is hidden
''' when it shrinks again, and every caption is set by LoadLang through IniFile.Trans, using a
''' language code kept in My.Settings.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' The current term of field 1, already limited to -3650..3650. It is set in
    ''' ComboBox1_TextChanged, and back to 30 in Button1_Click after a zero term.
    ''' </summary>
    Dim Term1 As Double '1-е поле - временное (переменная величина)
    ''' <summary>
    ''' Counterpart of Term1 for field 2, set in ComboBox2_TextChanged and reset to 30 in
    ''' Button6_Click after a zero term.
    ''' </summary>
    Dim Term2 As Double '2-е поле - временное (переменная величина)
    Dim nachalo As Integer '1-е поле - посчитать
    ''' <summary>
    ''' Day offset from the selected date to the far end of the range, one less in magnitude than
    ''' the term; both calculate buttons write it before reading it, so a value left by one panel
    ''' never reaches the other.
    ''' </summary>
    Dim DateInterval As Integer '1-е поле - посчитать
    Dim Txt As String '1-е поле - посчитать
    Dim Txt1 As String '2-е поле - посчитать
    ''' <summary>
    ''' Scratch strings shared by both copy buttons, which refill them on every click.
    ''' </summary>
    Dim bufer As String
    Dim bufer1 As String

    ''' <summary>
    ''' A new date makes the shown range stale, so both result boxes are emptied; focus moves to the
    ''' calculate button so Enter runs the next calculation.
    ''' </summary>
    Private Sub MonthCalendar1_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateChanged
        TextBox1.Text = "" '1-е поле
        TextBox2.Text = "" '1-е поле
        Button1.Focus()
    End Sub

    ''' <summary>
    ''' Typing a new term clears the result computed from the previous one.
    ''' </summary>
    Private Sub ComboBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox1.KeyPress
        TextBox1.Text = "" '1-е поле
        TextBox2.Text = "" '1-е поле
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click '1-е поле - кнопка Расчет
        Txt = ComboBox1.Text
        If Txt <> "" Then
            ' Writing the number back raises TextChanged, which clamps the term and updates Term1
            ' before the checks below. Val drops trailing text, so "45d" becomes 45, and a lone
            ' "-" becomes 0.
            ComboBox1.Text = Val(Txt)
        End If
        ' The offset is one day shorter than the term so both ends count: a term of 30 from day D
        ' gives DateInterval 29 and an end of D+29, and a term of -30 gives -29 and a start of
        ' D-29.
        If ComboBox1.Text.Length > 0 And Term1 > 0 Then
            DateInterval = CInt(ComboBox1.Text - 1)
        End If
        If ComboBox1.Text.Length > 0 And Term1 < 0 Then
            DateInterval = CInt(ComboBox1.Text + 1)
        End If
        ' For a positive term the selected date is the start and the offset lands on the end, so
        ' TextBox1 always holds the earlier date.
        If Term1 > 0 Then
            TextBox1.Text = MonthCalendar1.SelectionRange.Start
            TextBox2.Text = MonthCalendar1.SelectionRange.Start.Add(TimeSpan.FromDays(DateInterval)).ToShortDateString 'К сроку прибавляется текущая выбранная дата
            Beep()
        End If
        ' Here DateInterval is negative, so Add moves back in time; the earlier date goes to
        ' TextBox1 and TextBox2 keeps the selected day.
        If Term1 < 0 Then
            TextBox2.Text = MonthCalendar1.SelectionRange.Start
            TextBox1.Text = MonthCalendar1.SelectionRange.Start.Add(TimeSpan.FromDays(DateInterval)).ToShortDateString 'это действует и при отрицательном сроке - вычисляется предыдущая дата
            Beep()
        End If
        ' A zero term gives no range; the box is reset to the default of 30 and nothing is
        ' calculated this time. Mono raises no TextChanged when the text of the already selected
        ' item is written back, so Term1 follows the box here.
        If Term1 = 0 Then
            ComboBox1.Text = "30"
            Term1 = 30
        End If
    End Sub

    ''' <summary>
    ''' Copies the range as start, spaced dash, end; an empty box becomes a single space, so with no
    ''' result the clipboard gets only spaces around the dash.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Clipboard.Clear()
        bufer = TextBox1.Text
        bufer1 = TextBox2.Text
        If bufer = "" Then bufer = " "
        If bufer1 = "" Then bufer1 = " "
        Clipboard.SetText(bufer & " " & "—" & " " & bufer1)
        Button1.Focus()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' SetDate raises DateChanged, which clears the boxes too, but no change occurs when today
        ' is already selected, so the boxes are cleared here as well.
        MonthCalendar1.SetDate(Today.Date)
        TextBox1.Text = ""
        TextBox2.Text = ""
        Button1.Focus()
    End Sub

    Private Sub EndProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        End
    End Sub

    ''' <summary>
    ''' Moves the later date into the calendar so the next range can start where this one ended; the
    ''' text is parsed back to a Date in the current culture, the same culture that formatted it. An
    ''' empty box leaves the calendar unchanged.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click  '1-е поле - сюда (в календарь 1) передаем данные со 2-го поля
        If TextBox2.Text <> "" Then
            MonthCalendar1.SetDate(TextBox2.Text)
            TextBox1.Text = ""
            TextBox2.Text = ""
        End If
        Button1.Focus()
    End Sub

    ''' <summary>
    ''' Widens the form from 370 to 732 to show field 2 and moves the logo and language box right by
    ''' 362, the same as the width change, so they stay at the right edge.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Width = 732
        Button6.Focus()

        PictureBox1.Location = New Point(644, 1)
        SelectLanguage.Location = New Point(667, 1)
        Button5.Visible = False
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Button1.Focus()
        Me.Width = 370

        ' Only the codes EN, RU and UA are put into the language box; any other saved value leaves
        ' its designer text.
        If My.Settings.mnuLanguage = "EN" Then
            SelectLanguage.Text = "EN"
        End If

        If My.Settings.mnuLanguage = "RU" Then
            SelectLanguage.Text = "RU"
        End If

        If My.Settings.mnuLanguage = "UA" Then
            SelectLanguage.Text = "UA"
        End If

        'Locallization
        LoadLang()
        ' The form is shown and pending messages are processed before Load returns, so it first
        ' appears with its translated captions.
        Me.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Each caption is looked up under the form's Name and the control's Name, with the title under
    ''' the key Form, and the current text is passed as the third argument. Renaming a control
    ''' changes its lookup key. The method uses whatever IniFile.Lang holds, so that must be set
    ''' first.
    ''' </summary>
    Private Sub LoadLang()
        Dim CFName As String = Me.Name
        Text = IniFile.Trans(CFName, "Form", Text)

        mnuSetup.Text = IniFile.Trans(CFName, mnuSetup.Name, mnuSetup.Text)
        mnuHelp.Text = IniFile.Trans(CFName, mnuHelp.Name, mnuHelp.Text)
        mnuAbove.Text = IniFile.Trans(CFName, mnuAbove.Name, mnuAbove.Text)
        mnuExit.Text = IniFile.Trans(CFName, mnuExit.Name, mnuExit.Text)
        mnuVisitSite.Text = IniFile.Trans(CFName, mnuVisitSite.Name, mnuVisitSite.Text)
        mnuMail.Text = IniFile.Trans(CFName, mnuMail.Name, mnuMail.Text)
        mnuAbout.Text = IniFile.Trans(CFName, mnuAbout.Name, mnuAbout.Text)

        Label1.Text = IniFile.Trans(CFName, Label1.Name, Label1.Text)
        Label2.Text = IniFile.Trans(CFName, Label2.Name, Label2.Text)
        Label3.Text = IniFile.Trans(CFName, Label3.Name, Label3.Text)
        Label4.Text = IniFile.Trans(CFName, Label4.Name, Label4.Text)

        Button1.Text = IniFile.Trans(CFName, Button1.Name, Button1.Text)
        Button2.Text = IniFile.Trans(CFName, Button2.Name, Button2.Text)
        Button3.Text = IniFile.Trans(CFName, Button3.Name, Button3.Text)
        Button4.Text = IniFile.Trans(CFName, Button4.Name, Button4.Text)
        Button5.Text = IniFile.Trans(CFName, Button5.Name, Button5.Text)
        Button6.Text = IniFile.Trans(CFName, Button6.Name, Button6.Text)
        Button7.Text = IniFile.Trans(CFName, Button7.Name, Button7.Text)
        Button8.Text = IniFile.Trans(CFName, Button8.Name, Button8.Text)
        Button9.Text = IniFile.Trans(CFName, Button9.Name, Button9.Text)
        Button10.Text = IniFile.Trans(CFName, Button10.Name, Button10.Text)

        GroupBox1.Text = IniFile.Trans(CFName, GroupBox1.Name, GroupBox1.Text)
        GroupBox2.Text = IniFile.Trans(CFName, GroupBox2.Name, GroupBox2.Text)
        GroupBox3.Text = IniFile.Trans(CFName, GroupBox3.Name, GroupBox3.Text)
        GroupBox4.Text = IniFile.Trans(CFName, GroupBox4.Name, GroupBox4.Text)
    End Sub


    ''' <summary>
    ''' Clicking the term box, as when opening its list, also clears the old result.
    ''' </summary>
    Private Sub ComboBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBox1.MouseClick
        TextBox1.Text = "" '1-е поле
        TextBox2.Text = "" '1-е поле
    End Sub

    ''' <summary>
    ''' Val takes the leading number and ignores the rest, so letters alone give 0. Values past
    ''' ±3650 are clamped, so -5000 becomes -3650. Str puts a space before non-negative numbers
    ''' (Str(30) is " 30") and LTrim removes it. A lone minus is left as typed, since rewriting it
    ''' as 0 would block entering negative terms. The nested TextChanged from these writes sees an
    ''' already clamped number and writes the same text.
    ''' </summary>
    Private Sub ComboBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.TextChanged '1-е поле - ограниченные значения
        Term1 = Val(ComboBox1.Text) '1-е поле
        If Term1 < -3650 Then
            Term1 = -3650
            ComboBox1.Text = -3650
        End If
        If Term1 > 3650 Then
            Term1 = 3650
            ComboBox1.Text = 3650
        End If
        If ComboBox1.Text <> "-" Then ComboBox1.Text = LTrim(Str(Term1)) '1-е поле
    End Sub

    ''' <summary>
    ''' Typing a new term in field 2 clears its old result.
    ''' </summary>
    Private Sub ComboBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox2.KeyPress
        TextBox3.Text = "" '2-е поле
        TextBox4.Text = "" '2-е поле
    End Sub

    ''' <summary>
    ''' Same as MonthCalendar1_DateChanged for field 2, with focus on its calculate button.
    ''' </summary>
    Private Sub MonthCalendar2_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar2.DateChanged
        TextBox4.Text = "" '2-е поле
        TextBox3.Text = "" '2-е поле
        Button6.Focus()
    End Sub

    ''' <summary>
    ''' Clicking the term box of field 2 clears its old result.
    ''' </summary>
    Private Sub ComboBox2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBox2.MouseClick
        TextBox4.Text = "" '2-е поле
        TextBox3.Text = "" '2-е поле
    End Sub

    ''' <summary>
    ''' Same parsing, clamping and lone-minus rule as ComboBox1_TextChanged, feeding Term2.
    ''' </summary>
    Private Sub ComboBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.TextChanged '2-е поле - ограниченные значения
        Term2 = Val(ComboBox2.Text) '2-е поле
        If Term2 < -3650 Then
            Term2 = -3650
            ComboBox2.Text = -3650
        End If
        If Term2 > 3650 Then
            Term2 = 3650
            ComboBox2.Text = 3650
        End If
        If ComboBox2.Text <> "-" Then ComboBox2.Text = LTrim(Str(Term2)) '2-е поле
    End Sub

    ''' <summary>
    ''' Carries the later date of field 2 into calendar 2 so a new range can start from it; an empty
    ''' box leaves the calendar unchanged.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click '2-е поле - сюда (в календарь 2) передаем данные со 1-го поля
        If TextBox4.Text <> "" Then
            MonthCalendar2.SetDate(TextBox4.Text)
            TextBox4.Text = ""
            TextBox3.Text = ""
        End If
        Button6.Focus()
    End Sub

    ''' <summary>
    ''' Resets calendar 2 to today and clears its results, as Button3_Click does for field 1.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        MonthCalendar2.SetDate(Today.Date)
        TextBox4.Text = "" '2-е поле
        TextBox3.Text = "" '2-е поле
        Button6.Focus()
    End Sub

    ''' <summary>
    ''' Same clipboard format as Button2_Click, built from the results of field 2.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click '2-е поле
        Clipboard.Clear()
        bufer = TextBox3.Text
        bufer1 = TextBox4.Text
        If bufer = "" Then bufer = " "
        If bufer1 = "" Then bufer1 = " "
        Clipboard.SetText(bufer & " " & "—" & " " & bufer1)
        Button6.Focus()
    End Sub

    ''' <summary>
    ''' Same inclusive-range rule as Button1_Click, using Term2 and calendar 2. For day D and a
    ''' term of 30 the range is D to D+29.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click '2-е поле - Расчет
        Txt1 = ComboBox2.Text
        If Txt1 <> "" Then
            ComboBox2.Text = Val(Txt1)
        End If
        ' Term2 is nonzero only when the box holds a number, so whenever a date branch below runs,
        ' DateInterval has just been set from field 2.
        If ComboBox2.Text.Length > 0 And Term2 > 0 Then
            DateInterval = CInt(ComboBox2.Text - 1)
        End If
        If ComboBox2.Text.Length > 0 And Term2 < 0 Then
            DateInterval = CInt(ComboBox2.Text + 1)
        End If
        If Term2 > 0 Then
            TextBox3.Text = MonthCalendar2.SelectionRange.Start
            TextBox4.Text = MonthCalendar2.SelectionRange.Start.Add(TimeSpan.FromDays(DateInterval)).ToShortDateString 'К сроку прибавляется текущая выбранная дата
            Beep()
        End If
        If Term2 < 0 Then
            TextBox4.Text = MonthCalendar2.SelectionRange.Start
            TextBox3.Text = MonthCalendar2.SelectionRange.Start.Add(TimeSpan.FromDays(DateInterval)).ToShortDateString 'это действует и при отрицательном сроке - вычисляется предыдущая дата
            Beep()
        End If
        If Term2 = 0 Then
            ComboBox2.Text = "30"
            Term2 = 30
        End If
    End Sub

#Region "Меню"

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The About text follows the code in the language box; a code other than EN, RU or UA shows
    ''' nothing. The listed conventions count a month as 30 days and a year as 365, and 3650 is the
    ''' clamp limit.
    ''' </summary>
    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click


        If SelectLanguage.Text = "EN" Then

            MsgBox("Dates Intervals " & "(version 2.3)" & " Freeware" & vbCrLf &
                   "Ukraine. Ternopil city. 2017" & vbCrLf &
                   "-------------------------------------------------" & vbCrLf &
                   "                  " & "Conventions:" & vbCrLf &
                   "30 - 1 month                 365 - 1 year" & vbCrLf &
                   "60 - 2 month                 730 - 2 years" & vbCrLf &
                   "90 - 3 month                1095 - 3 years" & vbCrLf &
                   "120 - 4 month              1460 - 4 years" & vbCrLf &
                   "180 - 6 month              1825 - 5 years" & vbCrLf &
                   "270 - 9 month              3650 - 10 years" & vbCrLf & vbCrLf &
                   "Terms can be set in the range from " & vbCrLf & "-3650 to 3650 days, except for zero.", MsgBoxStyle.Information, "Dates Intervals by SymeTro ™")

        End If


        If SelectLanguage.Text = "RU" Then

            MsgBox("Dates Intervals " & "(версия 2.3)" & " Freeware" & vbCrLf &
                   "Украина. г.Тернополь. 2017" & vbCrLf &
                   "-------------------------------------------------------" & vbCrLf &
                   "Условности, принятые в программе:" & vbCrLf &
                   "30 - 1 месяц                   365 - 1 год" & vbCrLf &
                   "60 - 2 месяца                 730 - 2 года" & vbCrLf &
                   "90 - 3 месяца                 1095 - 3 года" & vbCrLf &
                   "120 - 4 месяца               1460 - 4 года" & vbCrLf &
                   "180 - 6 месяцев             1825 - 5 лет" & vbCrLf &
                   "270 - 9 месяцев             3650 - 10 лет" & vbCrLf & vbCrLf &
                   "Сроки можно задавать в пределах от " & vbCrLf & "-3650 до 3650 суток включительно, кроме нуля.", MsgBoxStyle.Information, "Dates Intervals by SymeTro ™")

        End If


        If SelectLanguage.Text = "UA" Then

            MsgBox("Dates Intervals " & "(версія 2.3)" & " Freeware" & vbCrLf &
                   "Україна. м.Тернопіль. 2017" & vbCrLf &
                   "--------------------------------------------------" & vbCrLf &
                   "Умовності, прийняті в програмі:" & vbCrLf &
                   "30 - 1 місяць                365 - 1 рік" & vbCrLf &
                   "60 - 2 місяці                 730 - 2 роки" & vbCrLf &
                   "90 - 3 місяці                 1095 - 3 роки" & vbCrLf &
                   "120 - 4 місяці               1460 - 4 роки" & vbCrLf &
                   "180 - 6 місяців             1825 - 5 років" & vbCrLf &
                   "270 - 9 місяців             3650 - 10 років" & vbCrLf & vbCrLf &
                   "Терміни можна задавати в межах від " & vbCrLf & "-3650 до 3650 діб включно, крім нуля.", MsgBoxStyle.Information, "Dates Intervals by SymeTro ™")

        End If

    End Sub

    ''' <summary>
    ''' TopMost follows the item's Checked state, keeping the window above others while it is
    ''' checked.
    ''' </summary>
    Private Sub mnuAbove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbove.Click
        If mnuAbove.Checked = True Then Me.TopMost = True
        If mnuAbove.Checked = False Then Me.TopMost = False
    End Sub
#End Region

    ''' <summary>
    ''' Maps the two-letter code to the language name IniFile uses and stores the code in
    ''' My.Settings, where Form1_Load reads it. Then all captions are reloaded in that language.
    ''' </summary>
    Private Sub SelectLanguage_SelectedIndexChanged(sender As Object, e As EventArgs) Handles SelectLanguage.SelectedIndexChanged

        If SelectLanguage.Text = "UA" Then
            IniFile.Lang = "Ukrainian"
            My.Settings.mnuLanguage = "UA"
        End If

        If SelectLanguage.Text = "RU" Then
            IniFile.Lang = "Russian"
            My.Settings.mnuLanguage = "RU"
        End If

        If SelectLanguage.Text = "EN" Then
            IniFile.Lang = "English"
            My.Settings.mnuLanguage = "EN"
        End If


        LoadLang()
    End Sub

    ''' <summary>
    ''' Reverse of Button5_Click: the form goes back to 370 wide, the logo and language box move
    ''' left by 362, and Button5 is shown again.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click


        Me.Width = 370
        Button1.Focus()


        PictureBox1.Location = New Point(282, 1)
        SelectLanguage.Location = New Point(305, 1)
        Button5.Visible = True

    End Sub

    ''' <summary>
    ''' Starting a web address through the shell opens it in the default browser.
    ''' </summary>
    Private Sub mnuVisitSite_Click(sender As Object, e As EventArgs) Handles mnuVisitSite.Click
        Process.Start("http://www.symetro.example")
    End Sub

    ''' <summary>
    ''' When no program handles mailto, Process.Start throws. The address is then copied to the
    ''' clipboard and a notice is shown in the current language.
    ''' </summary>
    Private Sub mnuMail_Click(sender As Object, e As EventArgs) Handles mnuMail.Click
        Try
            Process.Start("mailto:mail@symetro.example")
        Catch
            Clipboard.SetText("mail@symetro.example")
            If SelectLanguage.Text = "EN" Then MsgBox("The E-Mail client is not found!" & vbCrLf &
                                    "The E-Mail address is copied to the clipboard.",
                                    MsgBoxStyle.Information)
            If SelectLanguage.Text = "RU" Then MsgBox("Почтовый клиент не найден!" & vbCrLf &
                                    "Адрес электронной почты скопирован в буфер обмена.",
                                    MsgBoxStyle.Information)
            If SelectLanguage.Text = "UA" Then MsgBox("Поштовий клієнт не знайдено!" & vbCrLf &
                                    "Адресу електронної пошти скопійовано в буфер обміну.",
                                    MsgBoxStyle.Information)
        End Try
    End Sub

End Class
