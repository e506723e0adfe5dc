' Drives the shown Form1 as a user does: the era picked, the year typed, Enter pressed in the box.
' Run from the output folder, where nenpyo.data lies.
Public Class Form1Tests

    ''' <summary>
    ''' Find searches nested containers too because of True; indexing the first match throws when no
    ''' control has that name.
    ''' </summary>
    Private Shared Function Box(form As Form1, name As String) As Control
        Return form.Controls.Find(name, True)(0)
    End Function

    ' Types text into the box and presses Enter there; returns whether a message box was shown.
    Private Shared Function Enter(form As Form1, name As String, text As String) As Boolean
        Dim shown As Boolean = False
        ' While OnKeyPress shows a modal message box, its message loop still runs, so this timer
        ' ticks every 100 ms and closes the box instead of leaving the test blocked.
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each open As Form In Application.OpenForms
                                        ' Any open form other than the one under test counts as a
                                        ' message box; the loop exits at once since closing a form
                                        ' changes the collection being enumerated.
                                        If open IsNot form Then shown = True : open.Close() : Exit For
                                    Next
                                End Sub
        closer.Start()
        Box(form, name).Text = text
        ' OnKeyPress is protected, so reflection calls it with character 13, raising the KeyPress
        ' handlers synchronously as a real Enter key would.
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Box(form, name), {New KeyPressEventArgs(ChrW(13))})
        ' Disposing the timer here keeps it from closing forms during later steps.
        closer.Dispose()
        Return shown
    End Function

    Private Shared Function Wareki(form As Form1, gengo As String, nen As String) As Boolean
        ' The combo text is set before Enter so it is already in place when the key press is
        ' handled.
        Box(form, "gengoComboBox").Text = gengo
        Return Enter(form, "warekiTextBox", nen)
    End Function

    Private Shared Function Shown() As Form1
        Dim form As New Form1
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub StartShowsBothTabs()
        Using form = Shown()
            Assert.True(form.Visible)
            Assert.Equal({"和暦→西暦", "西暦→和暦"}, From page As TabPage In CType(Box(form, "gengoTabControl"), TabControl).TabPages Select page.Text)
        End Using
    End Sub

    <Fact>
    Public Sub WarekiToSeireki()
        Using form = Shown()
            Assert.False(Wareki(form, "昭和", "20"))
            Assert.Equal("1945", Box(form, "wsTextBox").Text)
            ' The expected value is computed from today's year, so the assertion holds whenever
            ' the test runs.
            Assert.Equal(CStr(Year(Today) - 1945), Box(form, "wsNenMae").Text)
        End Using
    End Sub

    <Fact>
    Public Sub WarekiToSeirekiGannenHeiseiAndMissingYear()
        Using form = Shown()
            Wareki(form, "明治", "元")
            Assert.Equal("1868", Box(form, "wsTextBox").Text)
            Wareki(form, "平成", "30")
            ' Trim allows for padding around the number in the box.
            Assert.Equal("2018", Trim(Box(form, "wsTextBox").Text))
            Assert.Equal(CStr(Year(Today) - 2018), Box(form, "wsNenMae").Text)
            ' Both inputs must raise a message box, and the box must keep the last good result,
            ' 2018.
            Assert.True(Wareki(form, "慶応", "5"))
            Assert.True(Wareki(form, "平成", "32"))
            Assert.Equal("2018", Trim(Box(form, "wsTextBox").Text))
        End Using
    End Sub

    <Fact>
    Public Sub SeirekiToWareki()
        Using form = Shown()
            Assert.False(Enter(form, "seirekiTextBox", "1945"))
            Assert.Equal("昭和20年", Box(form, "swTextBox").Text)
            Assert.Equal(CStr(Year(Today) - 1945), Box(form, "swNenMae").Text)
        End Using
    End Sub

    <Fact>
    Public Sub SeirekiToWarekiNewEraAfterTableAndBeforeRange()
        Using form = Shown()
            Enter(form, "seirekiTextBox", "1868")
            Assert.Equal("慶応4年(明治元年)", Box(form, "swTextBox").Text)
            Enter(form, "seirekiTextBox", "2010")
            Assert.Equal("平成22年", Box(form, "swTextBox").Text)
            Enter(form, "seirekiTextBox", "2019")
            Assert.Equal("平成31年(令和元年)", Box(form, "swTextBox").Text)
            Enter(form, "seirekiTextBox", "2026")
            Assert.Equal("令和8年", Box(form, "swTextBox").Text)
            ' 1500 raises a message box and leaves the earlier result in place.
            Assert.True(Enter(form, "seirekiTextBox", "1500"))
            Assert.Equal("令和8年", Box(form, "swTextBox").Text)
        End Using
    End Sub
End Class
