Imports System.Xml

Public Class Form1
    ''' <summary>
    ''' Holds only the most recent generated HTML; each click of the generate button rebuilds it
    ''' from scratch.
    ''' </summary>
    Dim output_html As String = ""

    Private Sub Btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Add.Click
        ' Empty input is ignored; duplicates are allowed.
        If (url_text.Text <> "") Then
            ListBox1.Items.Add(url_text.Text)
            url_text.Text = ""
            ' The count label is refreshed after every change to the list, so it always matches
            ' the number of items.
            counter.Text = "共" + ListBox1.Items.Count.ToString + "项"
        End If
    End Sub

    Private Sub Btn_Make_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Make.Click
        ' The field keeps its value between clicks, so it is cleared here; without this, a second
        ' click would append to the earlier result.
        output_html = ""
        '开始替换图片地址，按照设置，用一组缩略图的参数替换生成的另一组缩略图和源图的参数
        Dim src_size As String = ComboBox_i.Text
        ' Size codes carry an "s" prefix, e.g. "144" becomes "s144".
        src_size = "s" + src_size
        ' ss is the size code for the img src and sb the size code for the link target, while
        ' src_size is the code expected in the URLs that were added by hand.
        Dim ss As String = ComboBox_s.Text
        ss = "s" + ss
        Dim sb As String = ComboBox_b.Text
        sb = "s" + sb

        Dim pic_url As String
        For Each pic_url In ListBox1.Items

            ' RSS items always carry the fixed "s72" size code, so they are rewritten from "s72"
            ' rather than from the chosen source size.
            If (pic_url.Contains("(RSS)-")) Then
                ' Strips the 6-character "(RSS)-" prefix added when reading the feed.
                pic_url = pic_url.Remove(0, 6)
                '用RSS读取的图片，图片地址需要手动修正
                If (pic_url.Replace("s72", sb) = pic_url) Then
                    MsgBox("出现错误，没有调整生成的图片大小！" + vbLf + "图片：" + pic_url + vbLf + "请核对给定的图片链接的图片大小是否与你选的源大小相符。")
                End If
                ' The extra attribute text is appended right after the closing quote of href or
                ' src, so it needs a leading space to form valid attributes.
                Dim ref As String = "<a href='" + pic_url.Replace("s72", sb) + "'" + TextBox_a_agv.Text + "><img src='" + pic_url.Replace("s72", ss) + "'" + TextBox_img_agv.Text + " /></a>"

                If CheckBox_to1600.Checked Then
                    ' Removing "/s72" drops the size segment from the link.
                    ref = ref + "<br /><a href='#' onclick=""window.open('" + pic_url.Replace("/s72", "") + "','','height=1000,width=1600,scrollbars=yes,status=yes'); return false;"" >" + linkText.Text + "</a></p><p>"
                End If

                output_html = output_html + ref
            Else
                '通过URL添加的图片，修正图片地址
                If (pic_url.Replace(src_size, sb) = pic_url) Then
                    MsgBox("出现错误，没有调整生成的图片大小！" + vbLf + "图片：" + pic_url + vbLf + "请核对给定的图片链接的图片大小是否与你选的源大小相符。")
                End If
                ' Example: with source "144", sb "s1600" and ss "s400", ".../s144/a.jpg" links to
                ' ".../s1600/a.jpg" and shows ".../s400/a.jpg"; Replace changes every "s144" in
                ' the URL.
                Dim ref As String = "<a href='" + pic_url.Replace(src_size, sb) + "'" + TextBox_a_agv.Text + "><img src='" + pic_url.Replace(src_size, ss) + "'" + TextBox_img_agv.Text + " /></a>"

                If CheckBox_to1600.Checked Then
                    ' For example, ".../s144/a.jpg" becomes ".../a.jpg" here.
                    ref = ref + "<br /><a href='#' onclick=""window.open('" + pic_url.Replace("/" + src_size, "") + "','','height=1000,width=1600,scrollbars=yes,status=yes'); return false;"" >" + linkText.Text + "</a></p><p>"
                End If

                output_html = output_html + ref
            End If
        Next

        ' Without the full-size link, all images end up inside a single paragraph.
        output_html = output_html.Insert(0, "<p>")
        output_html = output_html + "</p>"
        If CheckBox_to1600.Checked Then
            ' With the full-size link on, every item ends in "</p><p>", so the output ends
            ' "</p><p></p>"; dropping 7 characters removes the trailing "<p></p>".
            output_html = output_html.Remove(output_html.Length - 7, 7)
        End If

        '输出，放到剪贴板
        My.Computer.Clipboard.Clear()
        ' The result replaces whatever was on the clipboard.
        My.Computer.Clipboard.SetText(output_html)

        MsgBox("完成，HTML代码已复制到剪贴板。")

    End Sub

    Private Sub Btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancel.Click
        Application.Exit()
    End Sub

    Private Sub Btn_Del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Del.Click
        ListBox1.Items.Remove(ListBox1.SelectedItem)
        counter.Text = "共" + ListBox1.Items.Count.ToString + "项"
    End Sub

    Private Sub btn_add_rss_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_add_rss.Click
        If (TextBox_rss.Text <> "") Then
            ' The text is passed to XmlReader.Create as a URI, so it can be a feed address or a
            ' file path.
            Dim rss As XmlReader = XmlReader.Create(TextBox_rss.Text)
            ' Skips to the first description before collecting thumbnails.
            rss.ReadToFollowing("description")

            While rss.ReadToFollowing("media:thumbnail")
                ListBox1.Items.Add("(RSS)-" + rss.GetAttribute("url"))
                ' The two Read calls move the reader past the current thumbnail element before the
                ' next search.
                rss.Read()
                rss.Read()
            End While
            rss.Close()
            counter.Text = "共" + ListBox1.Items.Count.ToString + "项"
        End If
    End Sub
End Class
