Imports System.Text.RegularExpressions

''' <summary>The rules that 出力開始 rests on, each checked in the files of a real run.</summary>
Public Class GenerationRuleTests

    ''' <summary>The page kinds that every template placeholder rule reaches.</summary>
    Private Shared ReadOnly PageKinds As String() = {"1.html", "SiteMap.html", "links.html", "video.html"}

    ''' <summary>
    ''' Takes the text between the first "&lt;title&gt;" and the last "&lt;/title&gt;" on that line,
    ''' because "." does not cross a line break. A page without a title gives "", since a failed
    ''' match has empty groups.
    ''' </summary>
    Private Shared Function Title(page As String) As String
        Return Regex.Match(page, "<title>(.*)</title>").Groups(1).Value
    End Function

    <Fact>
    Sub EmptyRequiredFieldShowsTheErrorAndWritesNothing()
        OnOwnThread(
            Sub()
                Dim site As New Site("a.txt", "text")
                site.Fill()
                ' Fill has already set this starred field to "keyword", so clearing it afterwards
                ' leaves exactly one required field empty.
                site.Form.TextBox2.Clear()
                Assert.Equal({"実行エラー"}, site.Generate())
                Assert.False(Directory.Exists(site.Output))
                ' The file exists because Fill already pressed the output button, which creates it
                ' (see OutputButtonCreatesThePickedFile), even though no site folder is written.
                Assert.True(File.Exists(site.OutputFile))
            End Sub)
    End Sub

    ''' <summary>
    ''' Mode 0 expects PHP that picks one of the two pages by time slot ($randpos modulo 2). Mode 1
    ''' expects a fixed path to SiteMap.html. The URL parts come from TextBox5 and TextBox6 as Fill
    ''' sets them.
    ''' </summary>
    <Theory>
    <InlineData(0, "$filename[1] = '2.html';" & vbCrLf & "$randpos = (intval(time() / $lockperiod)) % 2;" & vbCrLf & "$filepath =""http://www.site.example/"".""site/"".$filename[$randpos];", "SiteMap")>
    <InlineData(1, "$filepath = ""http://www.site.example/"".""site/"".""SiteMap.html"";" & vbCrLf, "$randpos")>
    Sub IndexModePicksRandomPageOrSiteMap(mode As Integer, expected As String, absent As String)
        OnOwnThread(
            Sub()
                ' Two articles make two pages, which is why mode 0's expected text uses "% 2" and
                ' names '2.html'.
                Dim site As New Site("a.txt", "text a", "b.txt", "text b")
                site.Fill()
                site.Form.ComboBox1.SelectedIndex = mode
                site.Generate()
                Assert.Contains(expected, site.Page("index.php"))
                Assert.DoesNotContain(absent, site.Page("index.php"))
            End Sub)
    End Sub

    ''' <summary>
    ''' Each choice is checked against both placeholder spellings. When secondForm is set, every
    ''' template has %%linkpagetitle%% rewritten to %%linkpagetitle2%%, and that form expects the
    ''' title "links".
    ''' </summary>
    <Theory>
    <InlineData(False, 0, "<a href=""links.html"">リンクパートナー</a>")>
    <InlineData(False, 1, "<a href=""""></a>")>
    <InlineData(True, 0, "<a href=""links.html"">links</a>")>
    <InlineData(True, 1, "<a href=""""></a>")>
    Sub LinkPageChoiceFillsEitherTitleForm(secondForm As Boolean, choice As Integer, expected As String)
        OnOwnThread(
            Sub()
                Dim site As New Site("a.txt", "text")
                If secondForm Then
                    ' The rewrite must happen before Fill, because Fill picks index.html out of
                    ' this folder.
                    For Each template In Directory.GetFiles(site.Templates)
                        File.WriteAllText(template, File.ReadAllText(template).Replace("%%linkpagetitle%%", "%%linkpagetitle2%%"))
                    Next
                End If
                site.Fill()
                site.Form.ComboBox2.SelectedIndex = choice
                site.Generate()
                For Each kind In PageKinds
                    Assert.Contains(expected, site.Page(kind))
                    ' Checking for "%%" proves that neither spelling of the placeholder survives
                    ' in any page kind.
                    Assert.DoesNotContain("%%", site.Page(kind))
                Next
            End Sub)
    End Sub

    <Theory>
    <InlineData(0, "dashed")>
    <InlineData(1, "solid")>
    Sub LineChoiceSetsTheBorderStyle(choice As Integer, style As String)
        OnOwnThread(
            Sub()
                Dim site As New Site("a.txt", "text")
                site.Fill()
                site.Form.ComboBox3.SelectedIndex = choice
                site.Generate()
                For Each kind In PageKinds
                    ' The trailing space after the style keeps the match to the style word inside
                    ' the border rule.
                    Assert.Contains("border: 1px " & style & " ", site.Page(kind))
                Next
            End Sub)
    End Sub

    <Fact>
    Sub ArticleLinesWithHttpBecomeLinks()
        OnOwnThread(
            Sub()
                Dim site As New Site("a.txt", "intro" & vbCrLf & "see http://one.example/a" & vbCrLf & "and http://two.example/b")
                site.Fill()
                site.Generate()
                ' Every article line ends in "<BR>" and CrLf. A URL is wrapped in a link that
                ' opens a new window, with no space before target, exactly as the text is written.
                Assert.Contains("intro<BR>" & vbCrLf &
                                "see <a href=""http://one.example/a""target=_blank>http://one.example/a</a><BR>" & vbCrLf &
                                "and <a href=""http://two.example/b""target=_blank>http://two.example/b</a><BR>" & vbCrLf,
                                site.Page("1.html"))
            End Sub)
    End Sub

    <Fact>
    Sub SiteMapListsEveryPageInPageOrder()
        OnOwnThread(
            Sub()
                Dim site As New Site("a.txt", "text a", "b.txt", "text b", "c.txt", "text c")
                site.Fill()
                site.Generate()
                ' Titles are read back from the written pages, so the test does not assume which
                ' article landed on which page number. It only requires SiteMap to list pages 1 to
                ' 3 in number order.
                Dim expected = String.Concat(Enumerable.Range(1, 3).Select(
                    Function(k) "<a href=" & k & ".html>" & Title(site.Page(k & ".html")) & "</a><BR><BR>"))
                ' Each title is the article's file name without ".txt", so "a.txt" gives "a".
                Assert.Equal({"a", "b", "c"}, Enumerable.Range(1, 3).Select(Function(k) Title(site.Page(k & ".html"))).OrderBy(Function(t) t))
                Assert.Contains(expected, site.Page("SiteMap.html"))
            End Sub)
    End Sub

    <Fact>
    Sub CrossLinksNameTheRightPages()
        OnOwnThread(
            Sub()
                Dim site As New Site("a.txt", "text a", "b.txt", "text b", "c.txt", "text c")
                site.Fill()
                site.Generate()
                For Each kind In {"1.html", "2.html", "3.html", "links.html"}
                    ' The pattern only matches single-digit page numbers, which covers these three
                    ' pages.
                    Dim links = Regex.Matches(site.Page(kind), "<a href=""(\d)\.html"">(.*?)</a>")
                    Assert.NotEmpty(links)
                    For Each link As Match In links
                        Assert.Equal(Title(site.Page(link.Groups(1).Value & ".html")), link.Groups(2).Value)
                    Next
                Next
                For k = 1 To 3
                    ' Each article page names its own file in a footer ending in "</p>".
                    Assert.Contains("| " & k & ".html</p>", site.Page(k & ".html"))
                Next
            End Sub)
    End Sub

    <Fact>
    Sub HeaderSizeAndNameReplaceTheTemplateOnes()
        OnOwnThread(
            Sub()
                Dim site As New Site("a.txt", "text")
                site.Fill()
                site.Generate()
                For Each kind In PageKinds
                    ' Width and height match the 800×120 image that Site writes into the article
                    ' folder.
                    Assert.Contains("<img src=""top.jpg"" width=800 height=120 ", site.Page(kind))
                Next
            End Sub)
    End Sub

    <Fact>
    Sub ArticleFolderWithoutJpgWritesTheSiteWithoutHeaderImage()
        OnOwnThread(
            Sub()
                Dim site As New Site("a.txt", "text")
                ' The image is removed before Fill, so the article folder holds only .txt files
                ' when it is picked.
                File.Delete(Path.Combine(site.Articles, "top.jpg"))
                site.Fill()
                Assert.Equal({"保存完了"}, site.Generate())
                Assert.Empty(Directory.GetFiles(site.Output, "*.jpg"))
                Assert.Contains("<img src="""" ", site.Page("1.html"))
            End Sub)
    End Sub
End Class
