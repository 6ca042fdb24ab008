''' <summary>
''' CBClass's public calls and the rules that the jobs rest on.
''' </summary>
Public Class CBClassTests

    <Fact>
    Public Sub AlreadyRunning_IsFalseForALoneProcess()
        ' Expects False while no other copy of the program is running beside the test host.
        Assert.False(CBClass.AlreadyRunning())
    End Sub

    <Fact>
    Public Sub Clipboard_SetAndClear()
        CBClass.Set_Text_To_ClipBoard("#ABCDEF")
        Assert.Equal("#ABCDEF", Clipboard.GetText())
        ' After the clear the clipboard must hold no text at all, not merely an empty string.
        CBClass.Delete_ClipBoard_Content()
        Assert.False(Clipboard.ContainsText())
    End Sub

    <Theory>
    <InlineData("#abc", True)>
    <InlineData("#A1B2C3", True)>
    <InlineData("abc", False)>
    <InlineData("#ABCD", False)>
    <InlineData("#GGG", False)>
    <InlineData("", False)>
    <InlineData(Nothing, False)>
    Public Sub VldRegex_TakesHashAndThreeOrSixDigits(ByVal text As String, ByVal valid As Boolean)
        ' A leading # and exactly three or six hex digits pass; "#ABCD" fails on its length,
        ' "#GGG" on its digits, and both Nothing and the empty string are rejected.
        Assert.Equal(valid, CBClass.vldRegex(text))
    End Sub

    <Theory>
    <InlineData(255, 8, 0, "#FF0800")>
    <InlineData(10, 171, 15, "#0AAB0F")>
    Public Sub RGB2HTMLColor_PadsEachByteToTwoDigits(ByVal r As Byte, ByVal g As Byte, ByVal b As Byte, ByVal html As String)
        ' Each byte becomes two upper-case hex digits with a leading zero where needed, so 8 gives
        ' "08", 10 gives "0A" and 15 gives "0F".
        Assert.Equal(html, CBClass.RGB2HTMLColor(r, g, b))
    End Sub

    ''' <param name="column">0 left, 1 center, 2 right</param>
    ''' <param name="row">0 top, 1 middle, 2 bottom</param>
    <Theory>
    <InlineData("Top Left", 0, 0)>
    <InlineData("Middle Center", 1, 1)>
    <InlineData("Bottom Right", 2, 2)>
    <InlineData("Top Screen", 1, 1)>
    <InlineData("nowhere", 0, 0)>
    Public Sub SetupLookNFeel_PlacesTheFormAsTheSettingSays(ByVal startPosition As String, ByVal column As Integer, ByVal row As Integer)
        My.Settings.StartPosition = startPosition
        Using form As New Form()
            form.Size = New Size(301, 201)
            CBClass.setup_look_n_feel(form)
            Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
            ' With a 1920x1040 working area, "Middle Center" gives (1619/2, 839/2) = (809.5,
            ' 419.5), and CInt rounds these to (810, 420). "Top Screen" is expected centred, and
            ' an unknown name falls back to (0, 0).
            Assert.Equal(New Point(CInt(column * (area.Width - 301) / 2), CInt(row * (area.Height - 201) / 2)), form.Location)
        End Using
    End Sub
End Class
