Imports Xunit

Public Class EtoTests

    ' The window as the program makes it, shown so that its Load runs.
    Private Shared Function Open() As Eto
        Dim form As New Eto
        form.Show()
        Return form
    End Function

    ' Presses 計算, closes each message box it opens and returns how many were opened.
    Private Shared Function Calculate(ByVal form As Eto) As Integer
        Dim boxes As Integer = 0
        ' The WinForms timer ticks through the message loop that a modal message box runs, so its
        ' handler can fire while PerformClick below is still blocked inside the box.
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each box As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms
                                       ' Only the first window other than the test's own is
                                       ' counted and closed per tick, so a second box waits for
                                       ' the next 200 ms tick.
                                       If box IsNot form Then boxes += 1 : box.Close() : Exit For
                                   Next
                               End Sub
        timer.Start()
        form.cmdCalculate.PerformClick()
        ' Disposing stops the timer once the click has returned, so a box opened after this point
        ' would not be counted.
        timer.Dispose()
        Return boxes
    End Function

    Private Shared Function YearsOf(ByVal kan As Integer, ByVal shi As Integer, ByVal century As Integer) As String
        Using form As Eto = Open()
            form.optE2Y.Checked = True
            form.cboKan.SelectedIndex = kan
            form.cboShi.SelectedIndex = shi
            form.numCentury.Value = century
            ' A valid sign and century must raise no message box.
            Assert.Equal(0, Calculate(form))
            Return form.txtResultYear.Text
        End Using
    End Function

    <Fact>
    Public Sub StartsAtThisYearAndCentury()
        Using form As Eto = Open()
            Assert.Equal(DateTime.Today.Year, CInt(form.numYear.Value))
            ' The century is the year divided by 100, rounded up: 2024 gives 20.24, hence 21.
            Assert.Equal(CInt(Math.Ceiling(DateTime.Today.Year / 100)), CInt(form.numCentury.Value))
        End Using
    End Sub

    <Fact>
    Public Sub ModeSwitchEnablesOneGroup()
        Using form As Eto = Open()
            form.optE2Y.Checked = True
            Assert.True(form.grpE2Y.Enabled)
            Assert.False(form.grpY2E.Enabled)
            form.optY2E.Checked = True
            Assert.True(form.grpY2E.Enabled)
            Assert.False(form.grpE2Y.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub YearGivesSign()
        Using form As Eto = Open()
            form.numYear.Value = 2020
            Calculate(form)
            Assert.Equal("庚子（かのえね）", form.txtResultEto.Text)
            form.numYear.Value = -1
            Calculate(form)
            Assert.Equal("庚申（かのえさる）", form.txtResultEto.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SignAndCenturyGiveYears()
        ' A sign recurs every 60 years, so a century holds it once or twice: 2044 plus 60 is 2104,
        ' past the century's end at 2100, while 2020 and 2080 both fit and are joined with " Or ".
        Assert.Equal("2044年", YearsOf(0, 0, 21))
        Assert.Equal("2020年 Or 2080年", YearsOf(6, 0, 21))
        ' Negative centuries give negative years; -61 and -1 are 60 apart and both fall in century
        ' -1.
        Assert.Equal("-57年", YearsOf(0, 0, -1))
        Assert.Equal("-61年 Or -1年", YearsOf(6, 8, -1))
    End Sub

    <Fact>
    Public Sub YearZeroWarnsAndClearsSign()
        Using form As Eto = Open()
            form.numYear.Value = 2020
            Calculate(form)
            form.numYear.Value = 0
            ' Year 0 raises exactly one message box and empties the sign written for 2020.
            Assert.Equal(1, Calculate(form))
            Assert.Equal("", form.txtResultEto.Text)
        End Using
    End Sub

    <Fact>
    Public Sub BadSignOrCenturyWarnsAndWritesNoYear()
        Using form As Eto = Open()
            form.optE2Y.Checked = True
            ' With no kan or shi chosen yet, the first press warns once.
            Assert.Equal(1, Calculate(form))
            form.cboKan.SelectedIndex = 0
            form.cboShi.SelectedIndex = 1
            Assert.Equal(1, Calculate(form))
            form.cboShi.SelectedIndex = 0
            form.numCentury.Value = 0
            Assert.Equal(1, Calculate(form))
            Assert.Equal("", form.txtResultYear.Text)
        End Using
    End Sub

End Class
