''' <summary>One test for each job of the main window and the terms window.</summary>
Public Class JobTests

    ''' <summary>The ten settings fields in the order of the .dat file.</summary>
    Friend Shared Function Fields(form As Form1) As TextBox()
        Return {form.TextBox2, form.TextBox3, form.TextBox12, form.TextBox4, form.TextBox5, form.TextBox6,
                form.AdTextBox1, form.AdTextBox2, form.AdTextBox3, form.AdTextBox4}
    End Function

    <Fact>
    Sub StartOpensTheMainWindowWithItsMenus()
        OnOwnThread(
            Sub()
                ' The snapshot lets the timer pick out only the Form1 that the entry point opens,
                ' not the one a test may already have.
                Dim before = Application.OpenForms.Cast(Of Form)().ToList()
                Dim opened As Form1 = Nothing
                Dim menus As String() = Nothing
                Dim timer As New Timer With {.Interval = 100}
                AddHandler timer.Tick,
                    Sub()
                        opened = Application.OpenForms.OfType(Of Form1)().FirstOrDefault(Function(f) Not before.Contains(f))
                        If opened Is Nothing Then Return
                        timer.Stop()
                        menus = opened.MenuStrip1.Items.Cast(Of ToolStripItem)().Select(Function(m) m.Text).ToArray()
                        opened.Close()
                    End Sub
                timer.Start()
                ' The entry point blocks this thread in its message loop until the window closes.
                ' The timer ticks inside that loop.
                GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
                timer.Dispose()
                Assert.Equal("ArticleSitePowerPackage", opened.Text)
                Assert.Equal({"ファイル(&F)", "ヘルプ(&H)"}, menus)
            End Sub)
    End Sub

    <Fact>
    Sub TemplateButtonShowsThePickedTemplate()
        OnOwnThread(
            Sub()
                Dim site As New Site()
                Dim template = Path.Combine(site.Templates, "index.html")
                ' Pick presets the file name and answers the dialog with OK, so the button reads
                ' that path back into the text box.
                Pick(site.Form.OpenFileDialog1, template, AddressOf site.Form.Button1.PerformClick)
                Assert.Equal(template, site.Form.TextBox1.Text)
            End Sub)
    End Sub

    <Fact>
    Sub ArticleButtonShowsThePickedArticle()
        OnOwnThread(
            Sub()
                Dim site As New Site("one.txt", "text")
                Dim article = Path.Combine(site.Articles, "one.txt")
                Pick(site.Form.OpenFileDialog2, article, AddressOf site.Form.Button3.PerformClick)
                Assert.Equal(article, site.Form.TextBox7.Text)
            End Sub)
    End Sub

    <Fact>
    Sub OutputButtonCreatesThePickedFile()
        OnOwnThread(
            Sub()
                Dim site As New Site()
                Dim target = site.OutputFile
                Pick(site.Form.SaveFileDialog3, target, AddressOf site.Form.Button4.PerformClick)
                Assert.Equal(target, site.Form.TextBox8.Text)
                ' Choosing the output file creates it at once, not only when 出力開始 runs.
                Assert.True(File.Exists(target))
            End Sub)
    End Sub

    <Fact>
    Sub OutputWritesEveryPageWithAllPlaceholdersFilled()
        OnOwnThread(
            Sub()
                Dim site As New Site("alpha.txt", "first line" & vbCrLf & "second line", "beta.txt", "beta text", "gamma.txt", "gamma text")
                site.Fill()
                Assert.Equal({"保存完了"}, site.Generate())
                ' Ordinal order places digits first, then upper case before lower case. That gives
                ' "1.html" through "3.html", then "SiteMap.html" ('S' is 0x53) before "index.php"
                ' ('i' is 0x69).
                Dim written = Directory.GetFiles(site.Output).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(n) n, StringComparer.Ordinal)
                Assert.Equal({"1.html", "2.html", "3.html", "SiteMap.html", "index.php", "links.html", "top.jpg", "video.html"}, written)
                For Each page In Directory.GetFiles(site.Output, "*.html")
                    Assert.DoesNotContain("%%", File.ReadAllText(page))
                Next
                ' The three pages are joined because the test does not fix which page holds
                ' alpha.txt.
                Assert.Contains("first line<BR>", site.Page("1.html") & site.Page("2.html") & site.Page("3.html"))
                ' After a successful run the picked .dat file is expected to be gone. In the
                ' empty-field run it stays.
                Assert.False(File.Exists(site.OutputFile))
            End Sub)
    End Sub

    <Fact>
    Sub NewClearsTheFields()
        OnOwnThread(
            Sub()
                Dim site As New Site()
                ' The three path boxes are included as well, so New must clear all thirteen boxes.
                Dim boxes = Fields(site.Form).Concat({site.Form.TextBox1, site.Form.TextBox7, site.Form.TextBox8}).ToArray()
                For Each box In boxes
                    box.Text = "filled"
                Next
                site.Form.新規作成ToolStripMenuItem.PerformClick()
                Assert.All(boxes, Sub(box) Assert.Equal("", box.Text))
            End Sub)
    End Sub

    <Fact>
    Sub OpenReadsBackTheTenFieldsOfASavedFileThatOverwriteSaveRewrites()
        OnOwnThread(
            Sub()
                Dim site As New Site()
                Dim file = Path.Combine(site.Root, "settings.dat")
                Dim values = Enumerable.Range(1, 10).Select(Function(n) "value " & n).ToArray()
                For k = 0 To 9
                    Fields(site.Form)(k).Text = values(k)
                Next
                Pick(site.Form.SaveFileDialog2, file, AddressOf site.Form.名前を付けて保存ToolStripMenuItem.PerformClick)
                ' A separate window proves the values come from the file and not from the first
                ' window. "stale" shows that Open overwrites an existing value.
                Dim other As New Form1()
                other.Show()
                other.TextBox2.Text = "stale"
                Pick(other.OpenFileDialog3, file, AddressOf other.開くToolStripMenuItem.PerformClick)
                Assert.Equal(values, Fields(other).Select(Function(box) box.Text))
                ' Opening a file enables overwrite save, which then writes back to the opened
                ' path.
                Assert.True(other.上書き保存ToolStripMenuItem.Enabled)
                other.TextBox2.Text = "changed"
                other.上書き保存ToolStripMenuItem.PerformClick()
                Assert.Equal("changed", IO.File.ReadAllLines(file)(0))
            End Sub)
    End Sub

    <Fact>
    Sub SaveAsWritesTheTenFieldsInOrder()
        OnOwnThread(
            Sub()
                Dim site As New Site()
                Dim file = Path.Combine(site.Root, "settings.dat")
                For k = 0 To 9
                    Fields(site.Form)(k).Text = "field " & k
                Next
                ' Overwrite save stays disabled until a save-as has chosen a path.
                Assert.False(site.Form.上書き保存ToolStripMenuItem.Enabled)
                Pick(site.Form.SaveFileDialog2, file, AddressOf site.Form.名前を付けて保存ToolStripMenuItem.PerformClick)
                ' Only the first ten lines are compared, so the check does not depend on anything
                ' written after the fields.
                Assert.Equal(Enumerable.Range(0, 10).Select(Function(k) "field " & k), IO.File.ReadAllLines(file).Take(10))
                Assert.True(site.Form.上書き保存ToolStripMenuItem.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub OverwriteSaveWritesToTheLastSaveAsPath()
        OnOwnThread(
            Sub()
                Dim site As New Site()
                Dim first = Path.Combine(site.Root, "first.dat")
                Dim last = Path.Combine(site.Root, "last.dat")
                site.Form.TextBox2.Text = "old"
                Pick(site.Form.SaveFileDialog2, first, AddressOf site.Form.名前を付けて保存ToolStripMenuItem.PerformClick)
                Pick(site.Form.SaveFileDialog2, last, AddressOf site.Form.名前を付けて保存ToolStripMenuItem.PerformClick)
                site.Form.TextBox2.Text = "new"
                ' The second save-as sets the path, so overwrite must go to last.dat and leave
                ' first.dat with "old". The new file also holds exactly ten lines.
                site.Form.上書き保存ToolStripMenuItem.PerformClick()
                Assert.Equal("new", File.ReadAllLines(last)(0))
                Assert.Equal("old", File.ReadAllLines(first)(0))
                Assert.Equal(10, File.ReadAllLines(last).Length)
            End Sub)
    End Sub

    <Fact>
    Sub ExitAsksAndClosesOnlyOnYes()
        OnOwnThread(
            Sub()
                Dim site As New Site()
                ' No leaves the window visible; Yes hides it. Each press shows exactly one
                ' confirmation, captioned 終了確認.
                Assert.Equal({"終了確認"}, Answer(AddressOf site.Form.終了ToolStripMenuItem.PerformClick, DialogResult.No))
                Assert.True(site.Form.Visible)
                Assert.Equal({"終了確認"}, Answer(AddressOf site.Form.終了ToolStripMenuItem.PerformClick, DialogResult.Yes))
                Assert.False(site.Form.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub TermsOpenTheTermsWindow()
        OnOwnThread(
            Sub()
                Dim site As New Site()
                site.Form.注意事項ToolStripMenuItem.PerformClick()
                ' The terms window is modeless, so PerformClick returns while it is open. Last()
                ' takes the newest Form2, and the window is closed at the end so it does not
                ' outlive the test.
                Dim terms = Application.OpenForms.OfType(Of Form2)().Last()
                Assert.Equal("利用規約", terms.Text)
                Assert.StartsWith("告  示", terms.RichTextBox1.Text)
                Assert.EndsWith("ライセンス:  ベーシックライト(自己利用に限定)", terms.RichTextBox1.Text)
                terms.Close()
            End Sub)
    End Sub

    <Fact>
    Sub VersionShowsTheVersionMessage()
        OnOwnThread(
            Sub()
                Dim site As New Site()
                ' The version message is answered with OK. Only its caption is checked.
                Assert.Equal({"バージョン情報"}, Answer(AddressOf site.Form.バージョン情報ToolStripMenuItem.PerformClick, DialogResult.OK))
            End Sub)
    End Sub
End Class
