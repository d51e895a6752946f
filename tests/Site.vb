Imports System.Drawing.Imaging

''' <summary>
''' A working folder for one run of 出力開始: the shipped template set, an article folder with a
''' header image, and an output file name, all picked in a new main window as a user picks them.
''' </summary>
Friend Class Site
    Public ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "asp-" & Path.GetRandomFileName())
    Public ReadOnly Form As New Form1()

    Public ReadOnly Property Templates As String
        Get
            Return Path.Combine(Root, "templates")
        End Get
    End Property

    Public ReadOnly Property Articles As String
        Get
            Return Path.Combine(Root, "articles")
        End Get
    End Property

    ''' <summary>The file named in 出力先選択; its folder is the output root.</summary>
    Public ReadOnly Property OutputFile As String
        Get
            Return Path.Combine(Root, "out", "site.dat")
        End Get
    End Property

    Public ReadOnly Property Output As String
        Get
            Return Path.Combine(Root, "out", "site")
        End Get
    End Property

    ''' <summary>Lays out the folders, with each article given as a file name and its text.</summary>
    Sub New(ParamArray articleFiles As String())
        Directory.CreateDirectory(Articles)
        Directory.CreateDirectory(Path.Combine(Root, "out"))
        Dim shipped = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "templates")
        Directory.CreateDirectory(Templates)
        For Each file In Directory.GetFiles(shipped)
            IO.File.Copy(file, Path.Combine(Templates, Path.GetFileName(file)))
        Next
        For k = 0 To articleFiles.Length - 1 Step 2
            IO.File.WriteAllText(Path.Combine(Articles, articleFiles(k)), articleFiles(k + 1))
        Next
        Using header As New Bitmap(800, 120)
            header.Save(Path.Combine(Articles, "top.jpg"), ImageFormat.Jpeg)
        End Using
        Form.Show()
    End Sub

    ''' <summary>Picks the template, the article folder and the output file, and fills the starred fields.</summary>
    Sub Fill()
        Pick(Form.OpenFileDialog1, Path.Combine(Templates, "index.html"), AddressOf Form.Button1.PerformClick)
        Pick(Form.OpenFileDialog2, Directory.GetFiles(Articles, "*.txt")(0), AddressOf Form.Button3.PerformClick)
        Pick(Form.SaveFileDialog3, OutputFile, AddressOf Form.Button4.PerformClick)
        Form.TextBox2.Text = "keyword"
        Form.TextBox3.Text = "pub-1"
        Form.TextBox12.Text = "channel-1"
        Form.TextBox4.Text = "amazon-1"
        Form.TextBox5.Text = "http://www.site.example"
        Form.TextBox6.Text = "site"
        Form.AdTextBox1.Text = "ad one"
        Form.ComboBox1.SelectedIndex = 0
        Form.ComboBox2.SelectedIndex = 0
        Form.ComboBox3.SelectedIndex = 0
    End Sub

    ''' <summary>Presses 出力開始 and returns the captions of the messages it showed.</summary>
    Function Generate() As List(Of String)
        Return Answer(AddressOf Form.Button2.PerformClick, DialogResult.OK)
    End Function

    ''' <summary>The text of one written file in output/subfolder.</summary>
    Function Page(name As String) As String
        Return IO.File.ReadAllText(Path.Combine(Output, name))
    End Function
End Class
