' Builds a small static web site from an HTML-style template and a folder of plain-text articles,
' then writes a PHP index that serves it. The user first picks a template (Button1), then an
' article file (Button3), then an output location (Button4). Button3's folder supplies every .txt
' article and an optional .jpg header. These handlers fill form-level fields such as
' templatefolder, articlefolder, outputfolder, kakutyou and namep, which Button2 reads. Button2
' turns each article into a numbered page by replacing %%…%% placeholders, revisits every page to
' fill random cross-links, and writes a sitemap, links page, video page and index.php from sibling
' templates. The menu handlers save and reload ten form fields as a one-line-per-field text file,
' or clear the form.
Imports System.IO

Public Class Form1
    ''' <summary>
    ''' Each FileNumN field holds a handle returned by FreeFile for one legacy VB file operation. It
    ''' pairs with the path and buffer fields of the same suffix, for example FileNum4 with
    ''' mystream4 and strbuff4.
    ''' </summary>
    Dim FileNum As Integer
    Dim myStream As String
    Dim strBuff As String

    ''' <summary>
    ''' Loads the chosen template into the Textsyoki buffer and derives kakutyou and templatefolder
    ''' from its path. Button2 relies on all three, and it rereads the template from myStream after
    ''' each article page because it rewrites the buffer in place.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        TextBox1.Clear()
        Textsyoki.Clear()
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            myStream = OpenFileDialog1.FileName
        Else
            Exit Sub
        End If

        TextBox1.Text = myStream
        ' FreeFile returns the lowest unused handle, so the handle is fetched just before FileOpen
        ' rather than reused from an earlier call.
        FileNum = FreeFile()

        FileOpen(FileNum, myStream, OpenMode.Input)
        ' Each line is appended with vbNewLine, so the buffer always ends with a newline even when
        ' the file's last line had none.
        Do While Not EOF(FileNum)
            strBuff = LineInput(FileNum)
            Textsyoki.Text &= strBuff & vbNewLine
        Loop
        FileClose(FileNum)
        ' GetExtension keeps the dot, so "index.html" gives ".html". Every generated page, the
        ' sitemap, links and video files and all inserted links reuse this extension, and the
        ' sibling templates must carry it too.
        kakutyou = Path.GetExtension(myStream)
        templa = TextBox1.Text
        ' Cuts the path at its last backslash or slash, leaving the folder without a trailing one.
        ' Example: "C:\tpl\index.html" gives "C:\tpl". The SiteMapTemplate, LinksTemplate and video
        ' templates are read from this folder.
        templateseparator = templa.LastIndexOfAny(pathseparators)
        templatefolder = templa.Remove(templateseparator, templa.Length - templateseparator)
    End Sub

    Dim FileNum2 As Integer
    Dim strBuff2 As String

    Dim FileNum3 As Integer
    Dim myStream3 As String
    Dim strBuff3 As String

    Dim FileNum4 As Integer
    Dim mystream4 As String
    Dim strbuff4 As String

    Dim FileNum5 As Integer
    Dim mystream5 As String

    Dim FileNum6 As Integer
    Dim mystream6 As String
    Dim strbuff6 As String

    Dim FileNum7 As Integer
    Dim mystream7 As String

    Dim FileNum8 As Integer
    Dim mystream8 As String

    Dim FileNum9 As Integer
    Dim mystream9 As String

    Dim FileNum10 As Integer
    Dim mystream10 As String

    Dim FileNum11 As Integer
    Dim mystream11 As String
    Dim strbuff11 As String

    Dim FileNum13 As Integer
    Dim mystream13 As String

    Dim FileNum14 As Integer
    Dim mystream14 As String
    Dim strbuff14 As String

    Dim FileNum15 As Integer
    Dim mystream15 As String

    Dim datahozon As String
    Dim strnumber As Integer
    ''' <summary>
    ''' Page counter kept as a String. Button2 relies on VB's implicit conversion for "i + 1" and "i
    ''' -= 1", so "1" becomes "2" and so on, and it concatenates the value straight into file names.
    ''' </summary>
    Dim i As String = "1"
    ''' <summary>
    ''' Declared without a type, so it is an Object. Button2 assigns it the array from Split and
    ''' indexes it by zero-based page position.
    ''' </summary>
    Dim titlehozon
    Dim titlesyutoku As String
    ''' <summary>
    ''' Stays Nothing until Button2 finds text in TextBox3. Because it is only assigned when the box
    ''' is non-empty, a later run with an empty box keeps the previous value.
    ''' </summary>
    Dim googleids As String = Nothing
    Dim googleidss As String
    ''' <summary>
    ''' Same rule as googleids, fed from TextBox4.
    ''' </summary>
    Dim amazonids As String = Nothing
    Dim amazonidss As String
    Dim googlechannel As String = Nothing
    Dim gch As String
    Dim strkakunou11 As String = Nothing
    Dim webd As String
    Dim websiteURL As String
    Dim websitesub As String
    Dim hozonsakif As String
    Dim add1 As String
    Dim add2 As String
    Dim add3 As String
    Dim add4 As String
    Dim strlinkgo As String = Nothing
    Dim linkurl As String = Nothing
    Dim article As String
    Dim templa As String
    ''' <summary>
    ''' The String converts to a Char array holding the backslash and the slash, as LastIndexOfAny
    ''' requires.
    ''' </summary>
    Dim pathseparators() As Char = "\/"
    Dim templateseparator As Integer
    Dim templatefolder As String
    Dim articleseparator As Integer
    Dim articlefolder As String
    Dim outputseparator As Integer
    Dim outputfolder As String
    ''' <summary>
    ''' Zero-based line index used while 開く reads a settings file. Each value 0 to 9 selects one
    ''' field, and the handler resets it to 0 afterwards so the next open starts at the first field
    ''' again.
    ''' </summary>
    Dim modorip As Integer
    ''' <summary>
    ''' These TextBox objects are created in code and used as string buffers for the page being
    ''' built. Textsyoki holds the main template, Textsounyu one article, and Textsitemap,
    ''' Textlinkp, Textvideo and Textphp the other output files. sonota holds a settings file being
    ''' read.
    ''' </summary>
    Dim Textsyoki As New TextBox
    Dim Textsounyu As New TextBox
    Dim Textsitemap As New TextBox
    Dim Textlinkp As New TextBox
    Dim Textvideo As New TextBox
    Dim Textphp As New TextBox
    Dim sonota As New TextBox
    ''' <summary>
    ''' Holds the header image loaded by Button3 so that Button2 can save a copy into the output
    ''' folder.
    ''' </summary>
    Dim header As New PictureBox

    ''' <summary>
    ''' Generates the whole site in one pass. It needs Button1's template, Button3's article folder
    ''' and Button4's output folder to have been set first. On success it shows a message and exits
    ''' the application.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        If TextBox3.Text.Length > 0 Then
            ' An empty box leaves googleids unchanged, so the %%googleid%% replacement below uses
            ' whatever it held before.
            googleids = TextBox3.Text

        End If

        If TextBox4.Text.Length > 0 Then
            amazonids = TextBox4.Text

        End If

        ' String copies of the header size taken from Button3. They are concatenated into
        ' "height=" and "width=" replacements further down.
        pichp = pich
        pichw = picw
        ' And does not short-circuit, so all nine conditions are evaluated. The template must be
        ' loaded, TextBox2, 5, 6, 7 and 8 must be non-empty, and all three combo boxes must have a
        ' selection. Otherwise the error message at the end is shown and nothing is written.
        If Textsyoki.Text.Length > 0 And TextBox2.Text.Length > 0 And TextBox5.Text.Length > 0 And TextBox7.Text.Length > 0 And ComboBox1.SelectedIndex > -1 And ComboBox2.SelectedIndex > -1 And TextBox6.Text.Length > 0 And TextBox8.Text.Length > 0 And ComboBox3.SelectedIndex > -1 Then

            ' Every .txt file in the article folder becomes one page, numbered in the order
            ' GetFiles returns them. That order is not guaranteed to be alphabetical, so page
            ' numbers follow the file system's listing.
            For Each fromfile In Directory.GetFiles(articlefolder, "*.txt")


                FileNum2 = FreeFile()

                FileOpen(FileNum2, fromfile, OpenMode.Input)
                ' The file name without extension is the page title. It fills %%title%% and is
                ' recorded in titlesyutoku for the cross-links and the sitemap.
                fnamek = Path.GetFileNameWithoutExtension(fromfile)
                Do While Not EOF(FileNum2)
                    strBuff2 = LineInput(FileNum2)
                    Textsounyu.Text &= strBuff2 & vbNewLine

                Loop

                websiteURL = TextBox5.Text
                websitesub = TextBox6.Text
                ' weburl joins the domain and the sub-folder name, for example "A" and "B" give
                ' "A/B". %%home%% receives this value, while %%webdomain%% and %%homeURL%% receive
                ' only the domain.
                weburl = websiteURL & "/" & websitesub
                ' CreateDirectory does nothing when the folder already exists, so calling it once
                ' per article is harmless.
                Directory.CreateDirectory(outputfolder & "\" & websitesub)

                Dim cds As String = Nothing
                Dim cd1 As String = Nothing
                Dim cd2 As String = Nothing
                Dim cd3 As String = Nothing
                Dim cd4 As String = Nothing
                Dim str As String = Nothing
                Dim sr As StringReader
                sr = New StringReader(Textsounyu.Text)
                Dim syutokustart As Integer
                Textsyoki.HideSelection = True
                ' %%title%% is replaced before the article text is inserted, so a %%title%%
                ' written inside an article survives. Every placeholder replaced after %%article%%
                ' also applies to text inside the article.
                cd1 = Replace(Textsyoki.Text, "%%title%%", fnamek, 1, -1, CompareMethod.Binary)
                ' Titles build up as "a,b,c," and Split yields {"a","b","c",""}. Index n then
                ' holds the title of page n+1. A file name containing a comma would split into two
                ' entries and shift the later indices.
                titlesyutoku = titlesyutoku & fnamek & ","
                titlehozon = Split(titlesyutoku, ",", -1)
                Textsyoki.Text = cd1
                While sr.Peek > -1
                    str = sr.ReadLine()
                    syutokustart = str.IndexOf("http://")
                    If System.Text.RegularExpressions.Regex.IsMatch(str, "http://") Then
                        httpaddress = str.Substring(syutokustart)

                        cd2 = cd2 & str.Insert(syutokustart, "%%arlink%%") & "%%/artlink%%<BR>" & vbNewLine

                        ' Only the newest line still carries %%arlink%%, because earlier markers
                        ' were already replaced. The opening tag is therefore inserted once per
                        ' link line. The closing marker stays until %%/artlink%% is replaced in
                        ' the finished page.
                        alinks = Replace(cd2, "%%arlink%%", "<a href=""" & httpaddress & """target=_blank>", 1, -1, CompareMethod.Binary)
                        cd2 = alinks

                        alinks = ""
                    Else
                        cd2 = cd2 & str & "<BR>" & vbNewLine

                    End If

                End While

                cd3 = Replace(Textsyoki.Text, "%%article%%", cd2, 1, -1, CompareMethod.Binary)
                Textsyoki.Text = cd3

                ' The sitemap link text and file name are fixed. The target is always "SiteMap"
                ' plus the template extension, matching the file written after the page loop.
                cds = Replace(Textsyoki.Text, "%%sitemaptitle%%", "SiteMapへ", 1, -1, CompareMethod.Binary)
                Textsyoki.Text = cds

                cd4 = Replace(Textsyoki.Text, "%%sitemaplink%%", "SiteMap" & kakutyou, 1, -1, CompareMethod.Binary)
                Textsyoki.Text = cd4

                googleidss = Replace(Textsyoki.Text, "%%googleid%%", googleids, 1, -1, CompareMethod.Binary)
                Textsyoki.Text = googleidss

                ' Read from TextBox12 on every article, so all pages get the same channel value.
                googlechannel = TextBox12.Text
                gch = Replace(Textsyoki.Text, "%%googlechannel%%", googlechannel, 1, -1, CompareMethod.Binary)
                Textsyoki.Text = gch

                amazonidss = Replace(Textsyoki.Text, "%%amazonid%%", amazonids, 1, -1, CompareMethod.Binary)
                Textsyoki.Text = amazonidss

                webd = Replace(Textsyoki.Text, "%%webdomain%%", websiteURL, 1, -1, CompareMethod.Binary)
                Textsyoki.Text = webd

                add1 = Replace(Textsyoki.Text, "%%addon1%%", AdTextBox1.Text, 1, -1, CompareMethod.Binary)
                Textsyoki.Text = add1

                add2 = Replace(Textsyoki.Text, "%%addon2%%", AdTextBox2.Text, 1, -1, CompareMethod.Binary)
                Textsyoki.Text = add2

                add3 = Replace(Textsyoki.Text, "%%addon3%%", AdTextBox3.Text, 1, -1, CompareMethod.Binary)
                Textsyoki.Text = add3

                add4 = Replace(Textsyoki.Text, "%%addon4%%", AdTextBox4.Text, 1, -1, CompareMethod.Binary)
                Textsyoki.Text = add4

                ' Only one link-page title form is handled per template. If "%%linkpagetitle%%"
                ' appears, the "%%linkpagetitle2%%" branch is skipped. The plain form does not
                ' match the "2" form, because the character after "title" differs. ComboBox2 index
                ' 0 fills in the links page; any other index blanks both the title and the link.
                If System.Text.RegularExpressions.Regex.IsMatch(Textsyoki.Text, "%%linkpagetitle%%") Then
                    If ComboBox2.SelectedIndex = 0 Then
                        strlinkgo = Replace(Textsyoki.Text, "%%linkpagetitle%%", "リンクパートナー", 1, -1, CompareMethod.Binary)
                        Textsyoki.Text = strlinkgo
                        linkurl = Replace(Textsyoki.Text, "%%linkpagelink%%", "links" & kakutyou, 1, -1, CompareMethod.Binary)
                        Textsyoki.Text = linkurl
                    Else
                        strlinkgo = Replace(Textsyoki.Text, "%%linkpagetitle%%", "", 1, -1, CompareMethod.Binary)
                        Textsyoki.Text = strlinkgo
                        linkurl = Replace(Textsyoki.Text, "%%linkpagelink%%", "", 1, -1, CompareMethod.Binary)
                        Textsyoki.Text = linkurl
                    End If
                Else
                    If System.Text.RegularExpressions.Regex.IsMatch(Textsyoki.Text, "%%linkpagetitle2") Then
                        If ComboBox2.SelectedIndex = 0 Then
                            strlinkgo = Replace(Textsyoki.Text, "%%linkpagetitle2%%", "links", 1, -1, CompareMethod.Binary)
                            Textsyoki.Text = strlinkgo
                            linkurl = Replace(Textsyoki.Text, "%%linkpagelink%%", "links" & kakutyou, 1, -1, CompareMethod.Binary)
                            Textsyoki.Text = linkurl
                        Else
                            strlinkgo = Replace(Textsyoki.Text, "%%linkpagetitle2%%", "", 1, -1, CompareMethod.Binary)
                            Textsyoki.Text = strlinkgo
                            linkurl = Replace(Textsyoki.Text, "%%linkpagelink%%", "", 1, -1, CompareMethod.Binary)
                            Textsyoki.Text = linkurl
                        End If
                    End If
                End If

                ' The video page name is fixed as "video" plus the extension, matching the file
                ' written from the video template.
                videos = Replace(Textsyoki.Text, "%%video%%", "video" & kakutyou, 1, -1, CompareMethod.Binary)
                Textsyoki.Text = videos

                strkakunou11 = Replace(Textsyoki.Text, "%%home%%", weburl, 1, -1, CompareMethod.Binary)
                Textsyoki.Text = strkakunou11
                ' The template must contain the literal text "height=150" and "width=750". Only
                ' those exact strings are resized to the header image's height and width taken
                ' from Button3. With no header image loaded, pich and picw keep their last values,
                ' which start at 0.
                picsh = Replace(Textsyoki.Text, "height=150", "height=" & pichp, 1, -1, CompareMethod.Binary)
                Textsyoki.Text = picsh


                picsw = Replace(Textsyoki.Text, "width=750", "width=" & pichw, 1, -1, CompareMethod.Binary)
                Textsyoki.Text = picsw
                ' Every "header.jpg" in the template becomes the name of the .jpg found by
                ' Button3. That image is later saved under the same name next to the pages.
                namekaku = Replace(Textsyoki.Text, "header.jpg", namep, 1, -1, CompareMethod.Binary)
                Textsyoki.Text = namekaku
                lineSelect = Replace(Textsyoki.Text, "%%line%%", linename, 1, -1, CompareMethod.Binary)
                Textsyoki.Text = lineSelect
                ' The closing marker added to link lines is replaced only now, after the article
                ' has been merged into the template.
                alinke = Replace(Textsyoki.Text, "%%/artlink%%", "</a>", 1, -1, CompareMethod.Binary)
                Textsyoki.Text = alinke

                ' Pages are named 1, 2, 3 … plus the template's extension, inside
                ' outputfolder\websitesub.
                myStream3 = outputfolder & "\" & websitesub & "\" & i & kakutyou
                ' The counter moves to the next page number. After N articles it holds N+1, which
                ' is why it is decremented right after the loop.
                i = i + 1
                FileNum3 = FreeFile()
                FileOpen(FileNum3, myStream3, OpenMode.Output)

                Print(FileNum3, Textsyoki.Text)
                ' FileClose with no argument closes every open VB file handle, including the
                ' template handle opened for the previous reload.
                FileClose()
                Textsyoki.Clear()
                Textsounyu.Clear()
                ' The buffer was rewritten in place for this page, so the untouched template is
                ' read again from myStream before the next article.
                FileNum = FreeFile()

                FileOpen(FileNum, myStream, OpenMode.Input)
                Do While Not EOF(FileNum)
                    strBuff = LineInput(FileNum)
                    Textsyoki.Text &= strBuff & vbNewLine
                Loop
            Next
            Dim storage As String
            Dim counta As Integer
            Dim cd5 As String
            Textsyoki.Clear()
            Textsounyu.Clear()
            ' Turns i from N+1 back to N. counta keeps the page count, and i then walks down from
            ' the last page to page 1.
            i -= 1
            counta = i
            ' Second pass: each finished page is reread, its %%pagetitle%%/%%pagelink%% slots are
            ' filled with random pages, and it is written back. Pages are visited from the highest
            ' number down.
            For x = 1 To counta

                myStream3 = outputfolder & "\" & websitesub & "\" & i & kakutyou
                FileNum3 = FreeFile()
                FileOpen(FileNum3, myStream3, OpenMode.Input)
                Do While Not EOF(FileNum3)
                    strBuff3 = LineInput(FileNum3)
                    Textsyoki.Text &= strBuff3 & vbNewLine

                Loop
                FileClose(FileNum3)

                ' Fills up to counta+8 link slots per page. Each pass replaces only the first
                ' remaining %%pagetitle%% and %%pagelink%%.
                For ra = 1 To counta + 8
                    ' Randomize with no argument reseeds from the system timer before every draw.
                    Randomize()
                    ' Int(Rnd() * counta) gives 0 to counta-1. With counta = 5 and Rnd = 0.73,
                    ' 3.65 truncates to 3, so the slot gets titlehozon(3) and a link to "4" plus
                    ' the extension. A page can link to itself, and the same page can appear more
                    ' than once.
                    strnumber = Int(Rnd() * counta)

                    storage = strnumber + 1
                    ' A count of 1 replaces just the first occurrence, so successive passes fill
                    ' successive slots in document order.
                    cd5 = Replace(Textsyoki.Text, "%%pagetitle%%", titlehozon(strnumber), 1, 1, CompareMethod.Binary)
                    Textsyoki.Text = cd5
                    cd5 = Replace(Textsyoki.Text, "%%pagelink%%", storage & kakutyou, 1, 1, CompareMethod.Binary)
                    Textsyoki.Text = cd5
                Next

                ' Each page learns its own file name, for example page 3 gets "3.html".
                cd5 = Replace(Textsyoki.Text, "%%webfilename%%", i & kakutyou, 1, -1, CompareMethod.Binary)
                Textsyoki.Text = cd5

                FileNum3 = FreeFile()
                FileOpen(FileNum3, myStream3, OpenMode.Output)

                Print(FileNum3, Textsyoki.Text)
                FileClose()
                Textsyoki.Clear()
                i -= 1

            Next
            ' Builds SiteMap from its template in templatefolder. It lists every page in numeric
            ' order and applies the same placeholder set as the article pages.
            Dim sitemap As String
            sitemap = Nothing
            Dim smplink As String
            Dim pagetitle As String
            Dim pagenumber As String
            mystream4 = templatefolder & "\SiteMapTemplate" & kakutyou

            FileNum4 = FreeFile()
            FileOpen(FileNum4, mystream4, OpenMode.Input)
            Do While Not EOF(FileNum4)
                strbuff4 = LineInput(FileNum4)
                Textsitemap.Text &= strbuff4 & vbNewLine
            Loop
            FileClose(FileNum4)

            Dim smtitle As String

            smtitle = Replace(Textsitemap.Text, "%%title%%", TextBox2.Text, 1, -1, CompareMethod.Binary)
            Textsitemap.Text = smtitle

            ' With counta = 2, titles "A" and "B" and extension ".html", this builds "<a
            ' href=1.html>A</a><BR><BR><a href=2.html>B</a><BR><BR>".
            For s = 0 To counta - 1
                pagenumber = s + 1
                storage = titlehozon(s)
                smplink = "<a href=" & pagenumber & kakutyou & ">" & storage & "</a><BR><BR>"
                sitemap = sitemap & smplink
            Next

            Dim smsitemap As String

            smsitemap = Replace(Textsitemap.Text, "%%sitemap%%", sitemap, 1, -1, CompareMethod.Binary)
            Textsitemap.Text = smsitemap
            If System.Text.RegularExpressions.Regex.IsMatch(Textsitemap.Text, "%%linkpagetitle%%") Then
                If ComboBox2.SelectedIndex = 0 Then
                    strlinkgo = Replace(Textsitemap.Text, "%%linkpagetitle%%", "リンクパートナー", 1, -1, CompareMethod.Binary)
                    Textsitemap.Text = strlinkgo
                    linkurl = Replace(Textsitemap.Text, "%%linkpagelink%%", "links" & kakutyou, 1, -1, CompareMethod.Binary)
                    Textsitemap.Text = linkurl
                Else
                    strlinkgo = Replace(Textsitemap.Text, "%%linkpagetitle%%", "", 1, -1, CompareMethod.Binary)
                    Textsitemap.Text = strlinkgo
                    linkurl = Replace(Textsitemap.Text, "%%linkpagelink%%", "", 1, -1, CompareMethod.Binary)
                    Textsitemap.Text = linkurl
                End If
            Else
                If System.Text.RegularExpressions.Regex.IsMatch(Textsitemap.Text, "%%linkpagetitle2") Then
                    If ComboBox2.SelectedIndex = 0 Then
                        strlinkgo = Replace(Textsitemap.Text, "%%linkpagetitle2%%", "links", 1, -1, CompareMethod.Binary)
                        Textsitemap.Text = strlinkgo
                        linkurl = Replace(Textsitemap.Text, "%%linkpagelink%%", "links" & kakutyou, 1, -1, CompareMethod.Binary)
                        Textsitemap.Text = linkurl
                    Else
                        strlinkgo = Replace(Textsitemap.Text, "%%linkpagetitle2%%", "", 1, -1, CompareMethod.Binary)
                        Textsitemap.Text = strlinkgo
                        linkurl = Replace(Textsitemap.Text, "%%linkpagelink%%", "", 1, -1, CompareMethod.Binary)
                        Textsitemap.Text = linkurl
                    End If
                End If

            End If
            ' The remaining replacements repeat the article-page set so that shared headers, ads
            ' and links render identically across all pages.
            videos = Replace(Textsitemap.Text, "%%video%%", "video" & kakutyou, 1, -1, CompareMethod.Binary)
            Textsitemap.Text = videos

            strkakunou11 = Replace(Textsitemap.Text, "%%home%%", weburl, 1, -1, CompareMethod.Binary)
            Textsitemap.Text = strkakunou11

            webd = Replace(Textsitemap.Text, "%%webdomain%%", websiteURL, 1, -1, CompareMethod.Binary)
            Textsitemap.Text = webd

            googleidss = Replace(Textsitemap.Text, "%%googleid%%", googleids, 1, -1, CompareMethod.Binary)
            Textsitemap.Text = googleidss

            gch = Replace(Textsitemap.Text, "%%googlechannel%%", googlechannel, 1, -1, CompareMethod.Binary)
            Textsitemap.Text = gch

            amazonidss = Replace(Textsitemap.Text, "%%amazonid%%", amazonids, 1, -1, CompareMethod.Binary)
            Textsitemap.Text = amazonidss

            add1 = Replace(Textsitemap.Text, "%%addon1%%", AdTextBox1.Text, 1, -1, CompareMethod.Binary)
            Textsitemap.Text = add1

            add2 = Replace(Textsitemap.Text, "%%addon2%%", AdTextBox2.Text, 1, -1, CompareMethod.Binary)
            Textsitemap.Text = add2

            add3 = Replace(Textsitemap.Text, "%%addon3%%", AdTextBox3.Text, 1, -1, CompareMethod.Binary)
            Textsitemap.Text = add3

            add4 = Replace(Textsitemap.Text, "%%addon4%%", AdTextBox4.Text, 1, -1, CompareMethod.Binary)
            Textsitemap.Text = add4

            picsh = Replace(Textsitemap.Text, "height=150", "height=" & pichp, 1, -1, CompareMethod.Binary)
            Textsitemap.Text = picsh

            picsw = Replace(Textsitemap.Text, "width=750", "width=" & pichw, 1, -1, CompareMethod.Binary)
            Textsitemap.Text = picsw
            namekaku = Replace(Textsitemap.Text, "header.jpg", namep, 1, -1, CompareMethod.Binary)
            Textsitemap.Text = namekaku
            lineSelect = Replace(Textsitemap.Text, "%%line%%", linename, 1, -1, CompareMethod.Binary)
            Textsitemap.Text = lineSelect

            mystream5 = outputfolder & "\" & websitesub & "\SiteMap" & kakutyou

            FileNum5 = FreeFile()
            FileOpen(FileNum5, mystream5, OpenMode.Output)
            Print(FileNum5, Textsitemap.Text)

            FileClose(FileNum5)
            ' Cleared after writing so the buffer does not carry this text into a later build.
            Textsitemap.Clear()


            Dim sitemaptitle As String
            Dim sitemaplink As String
            Dim websitelink As String
            Dim title As String

            sitemaptitle = Nothing
            sitemaplink = Nothing
            websitelink = Nothing
            title = Nothing
            pagenumber = Nothing

            ' The links page comes from LinksTemplate. Its link text for the sitemap is "SiteMap",
            ' unlike the article and video pages.
            mystream6 = templatefolder & "\LinksTemplate" & kakutyou

            FileNum6 = FreeFile()
            FileOpen(FileNum6, mystream6, OpenMode.Input)
            Do While Not EOF(FileNum6)
                strbuff6 = LineInput(FileNum6)
                Textlinkp.Text &= strbuff6 & vbNewLine
            Loop
            FileClose(FileNum6)

            Dim lptitle As String
            lptitle = Replace(Textlinkp.Text, "%%title%%", TextBox2.Text, 1, -1, CompareMethod.Binary)
            Textlinkp.Text = lptitle

            sitemaptitle = Replace(Textlinkp.Text, "%%sitemaptitle%%", "SiteMap", 1, -1, CompareMethod.Binary)
            Textlinkp.Text = sitemaptitle

            sitemaplink = Replace(Textlinkp.Text, "%%sitemaplink%%", "SiteMap" & kakutyou, 1, -1, CompareMethod.Binary)
            Textlinkp.Text = sitemaplink


            ' Same random slot filling as the article pages. Each pass fills the first remaining
            ' %%pagetitle%%/%%pagelink%% pair with a random page number from 1 to counta.
            For ra = 1 To counta + 8
                Randomize()
                strnumber = Int(Rnd() * counta)

                pagetitle = titlehozon(strnumber)
                pagenumber = strnumber + 1
                websitelink = Replace(Textlinkp.Text, "%%pagetitle%%", pagetitle, 1, 1, CompareMethod.Binary)
                Textlinkp.Text = websitelink
                websitelink = Replace(Textlinkp.Text, "%%pagelink%%", pagenumber & kakutyou, 1, 1, CompareMethod.Binary)
                Textlinkp.Text = websitelink
            Next

            googleidss = Replace(Textlinkp.Text, "%%googleid%%", googleids, 1, -1, CompareMethod.Binary)
            Textlinkp.Text = googleidss

            gch = Replace(Textlinkp.Text, "%%googlechannel%%", googlechannel, 1, -1, CompareMethod.Binary)
            Textlinkp.Text = gch

            amazonidss = Replace(Textlinkp.Text, "%%amazonid%%", amazonids, 1, -1, CompareMethod.Binary)
            Textlinkp.Text = amazonidss

            ' %%homeURL%% receives the bare domain, while %%home%% receives the domain plus the
            ' sub-folder.
            strkakunou11 = Replace(Textlinkp.Text, "%%homeURL%%", websiteURL, 1, -1, CompareMethod.Binary)
            Textlinkp.Text = strkakunou11

            strkakunou11 = Replace(Textlinkp.Text, "%%home%%", weburl, 1, -1, CompareMethod.Binary)
            Textlinkp.Text = strkakunou11

            If System.Text.RegularExpressions.Regex.IsMatch(Textlinkp.Text, "%%linkpagetitle%%") Then
                If ComboBox2.SelectedIndex = 0 Then
                    strlinkgo = Replace(Textlinkp.Text, "%%linkpagetitle%%", "リンクパートナー", 1, -1, CompareMethod.Binary)
                    Textlinkp.Text = strlinkgo
                    linkurl = Replace(Textlinkp.Text, "%%linkpagelink%%", "links" & kakutyou, 1, -1, CompareMethod.Binary)
                    Textlinkp.Text = linkurl
                Else
                    strlinkgo = Replace(Textlinkp.Text, "%%linkpagetitle%%", "", 1, -1, CompareMethod.Binary)
                    Textlinkp.Text = strlinkgo
                    linkurl = Replace(Textlinkp.Text, "%%linkpagelink%%", "", 1, -1, CompareMethod.Binary)
                    Textlinkp.Text = linkurl
                End If
            Else
                If System.Text.RegularExpressions.Regex.IsMatch(Textlinkp.Text, "%%linkpagetitle2") Then
                    If ComboBox2.SelectedIndex = 0 Then
                        strlinkgo = Replace(Textlinkp.Text, "%%linkpagetitle2%%", "links", 1, -1, CompareMethod.Binary)
                        Textlinkp.Text = strlinkgo
                        linkurl = Replace(Textlinkp.Text, "%%linkpagelink%%", "links" & kakutyou, 1, -1, CompareMethod.Binary)
                        Textlinkp.Text = linkurl
                    Else
                        strlinkgo = Replace(Textlinkp.Text, "%%linkpagetitle2%%", "", 1, -1, CompareMethod.Binary)
                        Textlinkp.Text = strlinkgo
                        linkurl = Replace(Textlinkp.Text, "%%linkpagelink%%", "", 1, -1, CompareMethod.Binary)
                        Textlinkp.Text = linkurl
                    End If
                End If
            End If

            videos = Replace(Textlinkp.Text, "%%video%%", "video" & kakutyou, 1, -1, CompareMethod.Binary)
            Textlinkp.Text = videos

            webd = Replace(Textlinkp.Text, "%%webdomain%%", websiteURL, 1, -1, CompareMethod.Binary)
            Textlinkp.Text = webd

            add1 = Replace(Textlinkp.Text, "%%addon1%%", AdTextBox1.Text, 1, -1, CompareMethod.Binary)
            Textlinkp.Text = add1

            add2 = Replace(Textlinkp.Text, "%%addon2%%", AdTextBox2.Text, 1, -1, CompareMethod.Binary)
            Textlinkp.Text = add2

            add3 = Replace(Textlinkp.Text, "%%addon3%%", AdTextBox3.Text, 1, -1, CompareMethod.Binary)
            Textlinkp.Text = add3

            add4 = Replace(Textlinkp.Text, "%%addon4%%", AdTextBox4.Text, 1, -1, CompareMethod.Binary)
            Textlinkp.Text = add4

            picsh = Replace(Textlinkp.Text, "height=150", "height=" & pichp, 1, -1, CompareMethod.Binary)
            Textlinkp.Text = picsh

            picsw = Replace(Textlinkp.Text, "width=750", "width=" & pichw, 1, -1, CompareMethod.Binary)
            Textlinkp.Text = picsw
            namekaku = Replace(Textlinkp.Text, "header.jpg", namep, 1, -1, CompareMethod.Binary)
            Textlinkp.Text = namekaku
            lineSelect = Replace(Textlinkp.Text, "%%line%%", linename, 1, -1, CompareMethod.Binary)
            Textlinkp.Text = lineSelect

            mystream7 = outputfolder & "\" & websitesub & "\links" & kakutyou

            FileNum7 = FreeFile()
            FileOpen(FileNum7, mystream7, OpenMode.Output)
            Print(FileNum7, Textlinkp.Text)

            FileClose(FileNum7)

            ' The video page is built from "video" plus the extension in the template folder, and
            ' written to the output folder under the same name.
            mystream14 = templatefolder & "\video" & kakutyou

            FileNum14 = FreeFile()
            FileOpen(FileNum14, mystream14, OpenMode.Input)
            Do While Not EOF(FileNum14)
                strbuff14 = LineInput(FileNum14)
                Textvideo.Text &= strbuff14 & vbNewLine
            Loop
            FileClose(FileNum14)

            Dim videc As String
            videc = Replace(Textvideo.Text, "%%title%%", TextBox2.Text, 1, -1, CompareMethod.Binary)
            Textvideo.Text = videc

            strkakunou11 = Replace(Textvideo.Text, "%%home%%", weburl, 1, -1, CompareMethod.Binary)
            Textvideo.Text = strkakunou11

            picsh = Replace(Textvideo.Text, "height=150", "height=" & pichp, 1, -1, CompareMethod.Binary)
            Textvideo.Text = picsh

            picsw = Replace(Textvideo.Text, "width=750", "width=" & pichw, 1, -1, CompareMethod.Binary)
            Textvideo.Text = picsw

            namekaku = Replace(Textvideo.Text, "header.jpg", namep, 1, -1, CompareMethod.Binary)
            Textvideo.Text = namekaku
            lineSelect = Replace(Textvideo.Text, "%%line%%", linename, 1, -1, CompareMethod.Binary)
            Textvideo.Text = lineSelect

            ' The link-page title rule here matches the article pages: the plain placeholder wins
            ' over the "2" form, and ComboBox2 index 0 keeps the link.
            If System.Text.RegularExpressions.Regex.IsMatch(Textvideo.Text, "%%linkpagetitle%%") Then
                If ComboBox2.SelectedIndex = 0 Then
                    strlinkgo = Replace(Textvideo.Text, "%%linkpagetitle%%", "リンクパートナー", 1, -1, CompareMethod.Binary)
                    Textvideo.Text = strlinkgo
                    linkurl = Replace(Textvideo.Text, "%%linkpagelink%%", "links" & kakutyou, 1, -1, CompareMethod.Binary)
                    Textvideo.Text = linkurl
                Else
                    strlinkgo = Replace(Textvideo.Text, "%%linkpagetitle%%", "", 1, -1, CompareMethod.Binary)
                    Textvideo.Text = strlinkgo
                    linkurl = Replace(Textvideo.Text, "%%linkpagelink%%", "", 1, -1, CompareMethod.Binary)
                    Textvideo.Text = linkurl
                End If
            Else
                If System.Text.RegularExpressions.Regex.IsMatch(Textvideo.Text, "%%linkpagetitle2") Then
                    If ComboBox2.SelectedIndex = 0 Then
                        strlinkgo = Replace(Textvideo.Text, "%%linkpagetitle2%%", "links", 1, -1, CompareMethod.Binary)
                        Textvideo.Text = strlinkgo
                        linkurl = Replace(Textvideo.Text, "%%linkpagelink%%", "links" & kakutyou, 1, -1, CompareMethod.Binary)
                        Textvideo.Text = linkurl
                    Else
                        strlinkgo = Replace(Textvideo.Text, "%%linkpagetitle2%%", "", 1, -1, CompareMethod.Binary)
                        Textvideo.Text = strlinkgo
                        linkurl = Replace(Textvideo.Text, "%%linkpagelink%%", "", 1, -1, CompareMethod.Binary)
                        Textvideo.Text = linkurl
                    End If

                End If
            End If
            videos = Replace(Textvideo.Text, "%%video%%", "video" & kakutyou, 1, -1, CompareMethod.Binary)
            Textvideo.Text = videos


            Dim titleve As String
            titleve = Replace(Textvideo.Text, "%%sitemaptitle%%", "SiteMapへ", 1, -1, CompareMethod.Binary)
            Textvideo.Text = titleve

            titleve = Replace(Textvideo.Text, "%%sitemaplink%%", "SiteMap" & kakutyou, 1, -1, CompareMethod.Binary)
            Textvideo.Text = titleve

            googleidss = Replace(Textvideo.Text, "%%googleid%%", googleids, 1, -1, CompareMethod.Binary)
            Textvideo.Text = googleidss

            googlechannel = TextBox12.Text
            gch = Replace(Textvideo.Text, "%%googlechannel%%", googlechannel, 1, -1, CompareMethod.Binary)
            Textvideo.Text = gch

            amazonidss = Replace(Textvideo.Text, "%%amazonid%%", amazonids, 1, -1, CompareMethod.Binary)
            Textvideo.Text = amazonidss

            add1 = Replace(Textvideo.Text, "%%addon1%%", AdTextBox1.Text, 1, -1, CompareMethod.Binary)
            Textvideo.Text = add1

            add2 = Replace(Textvideo.Text, "%%addon2%%", AdTextBox2.Text, 1, -1, CompareMethod.Binary)
            Textvideo.Text = add2

            add3 = Replace(Textvideo.Text, "%%addon3%%", AdTextBox3.Text, 1, -1, CompareMethod.Binary)
            Textvideo.Text = add3

            add4 = Replace(Textvideo.Text, "%%addon4%%", AdTextBox4.Text, 1, -1, CompareMethod.Binary)
            Textvideo.Text = add4

            mystream15 = outputfolder & "\" & websitesub & "\video" & kakutyou

            FileNum15 = FreeFile()
            FileOpen(FileNum15, mystream15, OpenMode.Output)
            Print(FileNum15, Textvideo.Text)

            FileClose(FileNum15)

            Dim sa11 As String = Nothing
            Dim sa15 As String = Nothing
            Dim sa13 As String = Nothing
            Dim sa14 As String = Nothing
            Dim d1 As Integer
            Dim d2 As Integer


            ' ComboBox1 index 0 writes a PHP index that rotates through the pages. Any other index
            ' writes one that always includes the sitemap.
            If ComboBox1.SelectedIndex = 0 Then
                sa15 = "<?php" & vbNewLine & "// Set how often home page changes - in seconds (recommended period is 86400 for 24 hours)" & vbNewLine & "$lockperiod = 86400;" & vbNewLine
                Textphp.Text &= sa15
                Textphp.Text &= vbNewLine & vbNewLine
                sa11 = "$filename = array ();" & vbNewLine
                Textphp.Text &= sa11

                ' With counta = 3 and ".html", this writes $filename[0] = '1.html', $filename[1] =
                ' '2.html' and $filename[2] = '3.html'.
                For d1 = 0 To counta - 1
                    d2 = d1 + 1
                    sa13 = "$filename[" & d1 & "] = '" & d2 & kakutyou & "';" & vbNewLine
                    Textphp.Text &= sa13

                Next

                ' Picks one page per lock period. Example: time() = 1,000,000, 86400 per period
                ' and 5 pages gives intval(11.57) = 11, 11 % 5 = 1, so $filename[1] = '2' plus the
                ' extension.
                sa14 = "$randpos = (intval(time() / $lockperiod)) % " & counta & ";" & vbNewLine & "$filepath =" & Chr(34) & websiteURL & "/" & Chr(34) & "." & Chr(34) & websitesub & "/" & Chr(34) & ".$filename[$randpos];" & vbNewLine & "include $filepath;" & vbNewLine & "?>" & vbNewLine
                Textphp.Text &= sa14

            Else
                sa15 = "<?php" & vbNewLine & vbNewLine
                Textphp.Text &= sa15
                ' The include path is built the same way as in the rotating case but points at
                ' SiteMap plus the extension, for example "A/B/SiteMap.html".
                sa11 = "$filepath = " & Chr(34) & websiteURL & "/" & Chr(34) & "." & Chr(34) & websitesub & "/" & Chr(34) & "." & Chr(34) & "SiteMap" & kakutyou & Chr(34) & ";" & vbNewLine & vbNewLine
                Textphp.Text &= sa11
                sa13 = "include $filepath;" & vbNewLine & vbNewLine
                Textphp.Text &= sa13
                sa14 = "?>" & vbNewLine
                Textphp.Text &= sa14
            End If

            ' Removes the .dat file that Button4 created to choose the output location, before
            ' index.php is written.
            File.Delete(mystream13)
            mystream8 = outputfolder & "\" & websitesub & "\index.php"
            FileNum8 = FreeFile()
            FileOpen(FileNum8, mystream8, OpenMode.Output)
            Print(FileNum8, Textphp.Text)
            FileClose()

            ' header.Image is set by Button3 when the article folder holds a .jpg; the image is
            ' saved under its original file name in the output folder.
            If namep <> "" Then header.Image.Save(Path.Combine(outputfolder, websitesub, namep))


            ' The application exits after one build, so the accumulated titlesyutoku, titlehozon
            ' and i are never reused by a second run.
            MessageBox.Show("保存が完了しました。", "保存完了")

            Application.Exit()
        Else
            MessageBox.Show("*欄の所を必ず記入してください。", "実行エラー")
        End If
    End Sub
    ''' <summary>
    ''' Picks one article file. Only its folder matters: Button2 processes every .txt in that folder
    ''' and uses the first .jpg there as the header.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        TextBox7.Clear()

        If OpenFileDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then
            mystream9 = OpenFileDialog2.FileName
        Else
            Exit Sub
        End If
        TextBox7.Text = mystream9
        FileNum9 = FreeFile()
        ' The file is opened for input and closed immediately, so an unreadable choice raises an
        ' error here rather than later in Button2.
        FileOpen(FileNum9, mystream9, OpenMode.Input)
        FileClose(FileNum9)
        article = TextBox7.Text
        articleseparator = article.LastIndexOfAny(pathseparators)
        articlefolder = article.Remove(articleseparator, article.Length - articleseparator)
        ' Dir returns the first .jpg it finds in the article folder; that file becomes the header
        ' image. With no .jpg there Dir returns "" and no header image is loaded.
        namep = Dir(articlefolder & "\*.jpg")

        If namep <> "" Then
            header.Image = System.Drawing.Image.FromFile(Path.Combine(articlefolder, namep))
            ' These pixel sizes replace the template's "width=750" and "height=150" when Button2
            ' runs.
            picw = header.Image.Width
            pich = header.Image.Height
        End If
    End Sub
    Private Sub バージョン情報ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles バージョン情報ToolStripMenuItem.Click
        MessageBox.Show("Verは2.4です。", "バージョン情報")
    End Sub
    ''' <summary>
    ''' Opens the help-desk page with the system's default handler for the address.
    ''' </summary>
    Private Sub ヘルプデスクToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ヘルプデスクToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.helpdesk.example/helpdesk/index.php")
    End Sub
    ''' <summary>
    ''' Asks for confirmation. Only Yes exits; No returns without changes.
    ''' </summary>
    Private Sub 終了ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 終了ToolStripMenuItem.Click
        Dim Result As DialogResult
        Result = MessageBox.Show("アプリケーションを終了します。よろしいですか？", "終了確認", MessageBoxButtons.YesNo)
        Select Case Result
            Case DialogResult.Yes : Application.Exit()
            Case DialogResult.No : Exit Sub
        End Select
    End Sub
    ''' <summary>
    ''' A new Form2 is created and shown modeless on every click, so several can be open at once.
    ''' </summary>
    Private Sub 注意事項ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 注意事項ToolStripMenuItem.Click
        Dim Form2 As Form2 = New Form2
        Form2.Show()
    End Sub

    ''' <summary>
    ''' Writes ten form fields, one per line, to a chosen file. It remembers the path in mystream10
    ''' so that 上書き保存 can write there later.
    ''' </summary>
    Private Sub 名前を付けて保存ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 名前を付けて保存ToolStripMenuItem.Click

        If SaveFileDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then
            mystream10 = SaveFileDialog2.FileName
        Else
            Exit Sub
        End If
        ' The field order TextBox2, 3, 12, 4, 5, 6 and AdTextBox1 to 4 must match the modorip
        ' order in 開く and the order in 上書き保存. Changing one order without the others loads values
        ' into the wrong boxes.
        datahozon = datahozon & TextBox2.Text & vbCrLf
        datahozon = datahozon & TextBox3.Text & vbCrLf
        datahozon = datahozon & TextBox12.Text & vbCrLf
        datahozon = datahozon & TextBox4.Text & vbCrLf
        datahozon = datahozon & TextBox5.Text & vbCrLf
        datahozon = datahozon & TextBox6.Text & vbCrLf
        datahozon = datahozon & AdTextBox1.Text & vbCrLf
        datahozon = datahozon & AdTextBox2.Text & vbCrLf
        datahozon = datahozon & AdTextBox3.Text & vbCrLf
        datahozon = datahozon & AdTextBox4.Text & vbCrLf

        FileNum10 = FreeFile()
        FileOpen(FileNum10, mystream10, OpenMode.Output)

        Print(FileNum10, datahozon)

        FileClose(FileNum10)
        ' Cleared so the next save starts from an empty string rather than appending to this one.
        datahozon = ""
        上書き保存ToolStripMenuItem.Enabled = True

    End Sub
    ''' <summary>
    ''' Loads a settings file written by Save As back into the form. mystream10 takes its path so
    ''' that overwrite-save targets the same file.
    ''' </summary>
    Private Sub 開くToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 開くToolStripMenuItem.Click

        Dim str As String
        Dim sr As StringReader

        ' The fields are cleared before the dialog opens, so cancelling leaves them empty.
        sonota.Clear()
        TextBox2.Clear()
        TextBox3.Clear()
        TextBox4.Clear()
        TextBox5.Clear()
        TextBox6.Clear()
        TextBox12.Clear()
        AdTextBox1.Clear()
        AdTextBox2.Clear()
        AdTextBox3.Clear()
        AdTextBox4.Clear()
        If OpenFileDialog3.ShowDialog() = Windows.Forms.DialogResult.OK Then
            mystream11 = OpenFileDialog3.FileName
            mystream10 = mystream11
        Else
            Exit Sub
        End If

        FileNum11 = FreeFile()

        FileOpen(FileNum11, mystream11, OpenMode.Input)
        Do While Not EOF(FileNum11)
            strbuff11 = LineInput(FileNum11)
            sonota.Text &= strbuff11 & vbNewLine
        Loop
        FileClose(FileNum11)
        str = Nothing
        sr = New StringReader(sonota.Text)
        ' Line n (zero-based) goes to the field that Save As wrote n-th. Lines after the tenth
        ' still advance modorip but match no field, and a shorter file leaves the later fields
        ' empty.
        While sr.Peek > -1
            str = sr.ReadLine()
            If modorip = 0 Then
                TextBox2.Text = str
            End If
            If modorip = 1 Then
                TextBox3.Text = str
            End If
            If modorip = 2 Then
                TextBox12.Text = str
            End If
            If modorip = 3 Then
                TextBox4.Text = str
            End If
            If modorip = 4 Then
                TextBox5.Text = str
            End If
            If modorip = 5 Then
                TextBox6.Text = str
            End If
            If modorip = 6 Then
                AdTextBox1.Text = str
            End If
            If modorip = 7 Then
                AdTextBox2.Text = str
            End If
            If modorip = 8 Then
                AdTextBox3.Text = str
            End If
            If modorip = 9 Then
                AdTextBox4.Text = str
            End If
            modorip += 1

        End While
        上書き保存ToolStripMenuItem.Enabled = True
        modorip = 0


    End Sub

    ''' <summary>
    ''' Relies on mystream10 having been set by Save As or 開く. Both of those handlers enable this
    ''' menu item.
    ''' </summary>
    Private Sub 上書き保存ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 上書き保存ToolStripMenuItem.Click

        ' Uses the same ten-line layout as Save As and writes to the file chosen by the last Save
        ' As or 開く.
        datahozon = datahozon & TextBox2.Text & vbCrLf
        datahozon = datahozon & TextBox3.Text & vbCrLf
        datahozon = datahozon & TextBox12.Text & vbCrLf
        datahozon = datahozon & TextBox4.Text & vbCrLf
        datahozon = datahozon & TextBox5.Text & vbCrLf
        datahozon = datahozon & TextBox6.Text & vbCrLf
        datahozon = datahozon & AdTextBox1.Text & vbCrLf
        datahozon = datahozon & AdTextBox2.Text & vbCrLf
        datahozon = datahozon & AdTextBox3.Text & vbCrLf
        datahozon = datahozon & AdTextBox4.Text & vbCrLf

        FileNum10 = FreeFile()
        FileOpen(FileNum10, mystream10, OpenMode.Output)

        Print(FileNum10, datahozon)

        FileClose(FileNum10)
        ' Reset for the same reason as in Save As, so each save writes exactly ten lines.
        datahozon = ""
    End Sub

    ''' <summary>
    ''' Chooses the output location by creating a .dat file there; its folder becomes outputfolder.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ' The .dat file is created immediately, and Button2 deletes it once index.php is written.
        If SaveFileDialog3.ShowDialog() = Windows.Forms.DialogResult.OK Then
            mystream13 = SaveFileDialog3.FileName
        Else
            Exit Sub
        End If
        TextBox8.Text = mystream13

        FileNum13 = FreeFile()
        FileOpen(FileNum13, mystream13, OpenMode.Output)

        Print(FileNum13, itizikakunou)

        FileClose(FileNum13)

        hozonsakif = TextBox8.Text
        ' Same cut as for the template path: "C:\out\x.dat" gives the outputfolder "C:\out". Pages
        ' go into a sub-folder named by TextBox6.
        outputseparator = hozonsakif.LastIndexOfAny(pathseparators)
        outputfolder = hozonsakif.Remove(outputseparator, hozonsakif.Length - outputseparator)

    End Sub

    ''' <summary>
    ''' Empties the visible fields and the text buffers. Paths and counters such as templatefolder,
    ''' i and titlesyutoku keep their values.
    ''' </summary>
    Private Sub 新規作成ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 新規作成ToolStripMenuItem.Click
        TextBox1.Clear()
        TextBox2.Clear()
        TextBox3.Clear()
        TextBox4.Clear()
        TextBox5.Clear()
        TextBox6.Clear()
        TextBox7.Clear()
        TextBox8.Clear()
        TextBox12.Clear()
        Textsyoki.Clear()
        Textsounyu.Clear()
        Textsitemap.Clear()
        Textlinkp.Clear()
        Textphp.Clear()
        AdTextBox1.Clear()
        AdTextBox2.Clear()
        AdTextBox3.Clear()
        AdTextBox4.Clear()


    End Sub
    Dim itizikakunou As String
    Dim fnamek As String
    ''' <summary>
    ''' Header image height and width in pixels, set by Button3 from the loaded .jpg. They stay 0
    ''' until an image is found.
    ''' </summary>
    Dim pich As Integer
    Dim picw As Integer
    Dim picsh As String
    Dim picsw As String
    Dim pichp As String
    Dim pichw As String
    ''' <summary>
    ''' File name of the header .jpg, or "" when the article folder holds none. Button2 saves the
    ''' image only when this is non-empty.
    ''' </summary>
    Dim namep As String
    Dim namekaku As String
    ''' <summary>
    ''' Replaces %%line%% in every page. Set only for ComboBox3 index 0 or 1; any other selection
    ''' keeps the previous value.
    ''' </summary>
    Dim linename As String
    Dim lineSelect As String
    Dim alinks As String
    Dim alinke As String
    Dim httpaddress As String
    ''' <summary>
    ''' Template extension with its dot, for example ".html". It is shared by every output file name
    ''' and inserted link.
    ''' </summary>
    Dim kakutyou As String
    Dim weburl As String
    Dim videos As String
    ''' <summary>
    ''' Index 0 yields "dashed" and index 1 yields "solid". The word is inserted verbatim wherever a
    ''' template has %%line%%.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        If ComboBox3.SelectedIndex = 0 Then
            linename = "dashed"
        ElseIf ComboBox3.SelectedIndex = 1 Then
            linename = "solid"
        End If
    End Sub

End Class
