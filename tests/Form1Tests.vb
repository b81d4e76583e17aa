<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' One test for each job of Form1, driven as a user drives it, then the branches the jobs rest on.
Public Class Form1Tests
    ''' <summary>
    ''' Exact text of the message box that Make is expected to return when generating succeeds; the
    ''' Make tests compare box texts against it verbatim.
    ''' </summary>
    Private Const Done As String = "完成，HTML代码已复制到剪贴板。"
    ''' <summary>
    ''' Resolved against the test binary's folder rather than the working directory so the album.rss
    ''' fixture is always found; it must hold the three photos asserted in the RSS tests.
    ''' </summary>
    Private ReadOnly Feed As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "album.rss")

    ''' <summary>
    ''' Searches the whole control tree; Single throws when the name is missing or duplicated, so a
    ''' renamed control fails the test instead of being skipped.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(form As Form1, name As String) As T
        Return CType(form.Controls.Find(name, True).Single(), T)
    End Function

    Private Shared Sub Click(form As Form1, name As String)
        Find(Of Button)(form, name).PerformClick()
    End Sub

    ''' <summary>
    ''' Fills the field and clicks Add as a user would; the add test relies on the form clearing the
    ''' field afterwards.
    ''' </summary>
    Private Shared Sub AddUrl(form As Form1, url As String)
        Find(Of TextBox)(form, "url_text").Text = url
        Click(form, "Btn_Add")
    End Sub

    Private Sub AddFeed(form As Form1)
        Find(Of TextBox)(form, "TextBox_rss").Text = Feed
        Click(form, "btn_add_rss")
    End Sub

    Private Shared Function Items(form As Form1) As String()
        Return Find(Of ListBox)(form, "ListBox1").Items.Cast(Of String).ToArray()
    End Function

    ' Clicks 生成HTML and closes each message box it shows, as a user would; returns their texts.
    Private Shared Function Make(form As Form1) As List(Of String)
        Dim texts As New List(Of String)
        ' PerformClick does not return while a modal message box runs its own loop; this timer
        ' ticks on the UI thread inside that loop every 100 ms, which lets the handler close the
        ' box and the click finish.
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick,
            Sub()
                ' ToList takes a snapshot because closing a box changes Application.OpenForms
                ' mid-loop; any open form other than Form1 is treated as a message box.
                For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) Not TypeOf f Is Form1).ToList()
                    ' Mono's message box keeps its text in this field.
                    texts.Add(CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
                    box.Close()
                Next
            End Sub
        closer.Start()
        Click(form, "Btn_Make")
        ' Disposed once the click returns so no tick can fire during a later test.
        closer.Dispose()
        Return texts
    End Function

    ''' <summary>
    ''' Expected HTML for one item, with the attribute text that ShownForm puts into the two
    ''' attribute fields.
    ''' </summary>
    Private Shared Function Anchor(big As String, thumb As String) As String
        Return "<a href='" + big + "' target='_blank'><img src='" + thumb + "' border='0' /></a>"
    End Function

    Private Shared Function ShownForm() As Form1
        Dim form As New Form1
        form.Show()
        ' Set explicitly so the expected HTML does not depend on the designer's default values;
        ' the leading spaces match the spacing in Anchor.
        Find(Of TextBox)(form, "TextBox_a_agv").Text = " target='_blank'"
        Find(Of TextBox)(form, "TextBox_img_agv").Text = " border='0'"
        Return form
    End Function

    <Fact>
    Public Sub StartOpensForm1()
        ' Runs the built assembly as its own process under mono; the path is quoted in case it
        ' contains spaces.
        Dim program = Process.Start(New ProcessStartInfo("mono", """" + GetType(Form1).Assembly.Location + """") With {.UseShellExecute = False})
        Try
            ' Allows five seconds for start-up, then checks the process is still alive and that
            ' the X window tree lists a window whose quoted title starts with the expected prefix.
            Threading.Thread.Sleep(5000)
            Assert.False(program.HasExited)
            Dim windows = Process.Start(New ProcessStartInfo("xwininfo", "-root -tree") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Assert.Contains("""PicasaHTMLMaker -By ", windows.StandardOutput.ReadToEnd())
        Finally
            ' In Finally so the program never outlives a failed assertion.
            program.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub AddUrlListsItAndCounts()
        Using form = ShownForm()
            AddUrl(form, "https://lh3.example.com/a/s144/one.jpg")
            ' The same URL added twice is listed twice, with no de-duplication.
            AddUrl(form, "https://lh3.example.com/a/s144/one.jpg")
            Assert.Equal({"https://lh3.example.com/a/s144/one.jpg", "https://lh3.example.com/a/s144/one.jpg"}, Items(form))
            Assert.Equal("", Find(Of TextBox)(form, "url_text").Text)
            Assert.Equal("共2项", Find(Of Label)(form, "counter").Text)
        End Using
    End Sub

    <Fact>
    Public Sub AddRssListsEachS72Thumbnail()
        Using form = ShownForm()
            AddFeed(form)
            ' Feed entries are listed with an "(RSS)-" prefix at size s72.
            Assert.Equal({"(RSS)-https://lh3.example.com/album/s72/photo1.jpg", "(RSS)-https://lh3.example.com/album/s72/photo2.jpg", "(RSS)-https://lh3.example.com/album/s72/photo3.jpg"}, Items(form))
            Assert.Equal("共3项", Find(Of Label)(form, "counter").Text)
        End Using
    End Sub

    <Fact>
    Public Sub EmptyFieldsAddNothing()
        Using form = ShownForm()
            Click(form, "Btn_Add")
            Click(form, "btn_add_rss")
            Assert.Empty(Items(form))
            ' The counter keeps its initial text, proving that neither empty click added an item
            ' or recounted.
            Assert.Equal("项目计数", Find(Of Label)(form, "counter").Text)
        End Using
    End Sub

    <Fact>
    Public Sub DeleteRemovesSelectedItem()
        Using form = ShownForm()
            AddUrl(form, "https://lh3.example.com/a/s144/one.jpg")
            AddUrl(form, "https://lh3.example.com/a/s144/two.jpg")
            Find(Of ListBox)(form, "ListBox1").SelectedIndex = 0
            Click(form, "Btn_Del")
            Assert.Equal({"https://lh3.example.com/a/s144/two.jpg"}, Items(form))
            Assert.Equal("共1项", Find(Of Label)(form, "counter").Text)
        End Using
    End Sub

    <Fact>
    Public Sub MakeCopiesHtmlOfEachItem()
        Using form = ShownForm()
            AddUrl(form, "https://lh3.example.com/a/s144/one.jpg")
            AddFeed(form)
            Assert.Equal({Done}, Make(form))
            ' Worked example: the s144 in the added URL becomes s576 for the link and s200 for the
            ' thumbnail; all four items share one paragraph with nothing between them.
            Assert.Equal("<p>" + Anchor("https://lh3.example.com/a/s576/one.jpg", "https://lh3.example.com/a/s200/one.jpg") +
                         String.Concat(From n In {1, 2, 3} Select Anchor("https://lh3.example.com/album/s576/photo" & n & ".jpg", "https://lh3.example.com/album/s200/photo" & n & ".jpg")) +
                         "</p>", Clipboard.GetText())
        End Using
    End Sub

    <Fact>
    Public Sub MakeWithLinksToOriginalsSeparatesItemsAndEndsInOneParagraph()
        Using form = ShownForm()
            AddUrl(form, "https://lh3.example.com/a/s144/one.jpg")
            AddFeed(form)
            ' Choosing 1600 with the originals box ticked makes each link s1600, puts items in
            ' separate paragraphs, and appends a link to the URL with its size folder removed,
            ' e.g. .../a/s144/one.jpg to .../a/one.jpg.
            Find(Of ComboBox)(form, "ComboBox_b").Text = "1600"
            Find(Of CheckBox)(form, "CheckBox_to1600").Checked = True
            Find(Of TextBox)(form, "linkText").Text = "full"
            Assert.Equal({Done}, Make(form))
            ' Expected popup link for one original, labelled with the linkText value.
            Dim original = Function(url As String) "<br /><a href='#' onclick=""window.open('" + url + "','','height=1000,width=1600,scrollbars=yes,status=yes'); return false;"" >full</a>"
            Assert.Equal("<p>" + Anchor("https://lh3.example.com/a/s1600/one.jpg", "https://lh3.example.com/a/s200/one.jpg") + original("https://lh3.example.com/a/one.jpg") +
                         String.Concat(From n In {1, 2, 3} Select "</p><p>" + Anchor("https://lh3.example.com/album/s1600/photo" & n & ".jpg", "https://lh3.example.com/album/s200/photo" & n & ".jpg") + original("https://lh3.example.com/album/photo" & n & ".jpg")) +
                         "</p>", Clipboard.GetText())
        End Using
    End Sub

    <Fact>
    Public Sub MakeNamesUrlWithoutSourceSizeAndGoesOn()
        Using form = ShownForm()
            ' Listed first, this s288 URL makes Make show a box that names it; the s144 item is
            ' still converted afterwards, so two boxes appear and the clipboard ends with its
            ' HTML.
            AddUrl(form, "https://lh3.example.com/a/s288/two.jpg")
            AddUrl(form, "https://lh3.example.com/a/s144/one.jpg")
            Dim texts = Make(form)
            Assert.Equal(2, texts.Count)
            Assert.Contains("图片：https://lh3.example.com/a/s288/two.jpg" + vbLf, texts(0))
            Assert.Equal(Done, texts(1))
            Assert.EndsWith(Anchor("https://lh3.example.com/a/s576/one.jpg", "https://lh3.example.com/a/s200/one.jpg") + "</p>", Clipboard.GetText())
        End Using
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgram()
        Using form As New Form1
            ' Clicks Exit from inside Application.Run's loop once the form is shown; Run returns
            ' only after the form closes, so reaching the assertion already shows Exit ended the
            ' loop.
            AddHandler form.Shown, Sub() Click(form, "Btn_Cancel")
            Application.Run(form)
            Assert.False(form.Visible)
        End Using
    End Sub
End Class
