Public Class Form2

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each += reads the current Text and writes back the joined string, so the notice follows
        ' whatever text the box already holds; the runs of CrLf set the blank-line gaps between
        ' sections.
        Me.RichTextBox1.Text += "告  示 : あなたにはこのソフトウェアを再販する権利はありません！" & ControlChars.CrLf & ControlChars.CrLf & ControlChars.CrLf
        Me.RichTextBox1.Text += "あなたはこのソフトウェアを無料配布、そしてコンテンツの一部または全部を再利用することは出来ません。" & ControlChars.CrLf & ControlChars.CrLf & ControlChars.CrLf
        Me.RichTextBox1.Text += "もしあなたがこのソフトウェアをfictworks以外から購入したとしたら、あなたの所有するソフトウェアは海賊版です。" & ControlChars.CrLf & ControlChars.CrLf
        Me.RichTextBox1.Text += "インタネット犯罪を止めさせるために下記ＵＲＬから通報してください:" & ControlChars.CrLf & ControlChars.CrLf
        Me.RichTextBox1.Text += "フィクトワークスヘルプデスク: 部署 : 海賊版通報" & ControlChars.CrLf
        Me.RichTextBox1.Text += "http://www.fictworks.example/helpdesk/index.php" & ControlChars.CrLf & ControlChars.CrLf & ControlChars.CrLf & ControlChars.CrLf
        Me.RichTextBox1.Text += "重要：　このソフトウェアの販売権を提供できるのは、fictworks・山田太郎だけです！" & ControlChars.CrLf & ControlChars.CrLf & ControlChars.CrLf & ControlChars.CrLf & ControlChars.CrLf & ControlChars.CrLf
        Me.RichTextBox1.Text += "Copyright(Notice)" & ControlChars.CrLf & ControlChars.CrLf
        Me.RichTextBox1.Text += "ArticleSitePowerPackage は Taro Yamada & fictworks によりコピーライトされています。すべての権利は全世界的にリザーブされています。" & ControlChars.CrLf & ControlChars.CrLf
        Me.RichTextBox1.Text += "このソフトウェアは現状のまま提供されています。山田太郎、fictworks、はこのソフトウェアーの利用、ソフトウェアの不備により生じたいかなる損害に対しても一切の責任を負わない。（ソフトの限界、ビジネス利益の減少によるダメージ、ソフトに起因するあなたのビジネスの中断、その他いかなる金銭的損失を含む）当該ソフトウェアーのユーザーはこのソフトウェアーを利用するすべてのリスクを受け入れなくてはならない。 " & ControlChars.CrLf & ControlChars.CrLf
        ' The license line has no trailing line break, so the notice ends on this text.
        Me.RichTextBox1.Text += "ライセンス:  ベーシックライト(自己利用に限定)"
    End Sub

    ''' <summary>
    ''' Runs only when the user clicks a detected link in the read-only box.
    ''' </summary>
    Private Sub RichTextBox1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles RichTextBox1.LinkClicked
        ' LinkText goes to the shell, which opens it, such as the notice's reporting address, with
        ' the system's default handler.
        System.Diagnostics.Process.Start(e.LinkText)
    End Sub
End Class
