' Stand-in for the web renderer's loading (Awesomium, not available here): fetches a document
' (about:, file:, http:, https:) and turns its HTML into plain text with the links and images
' kept by position, for Awesomium.Windows.Forms.WebControl.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions

Namespace Awesomium.Core

    Friend Class LoadResult
        Public Url As Uri
        Public Html As String              ' Nothing when the response is a download
        Public FileName As String          ' the download's name
        Public ErrorText As String         ' Nothing when it loaded
        Public CertificateError As Boolean
        Public CertIssuer As String = ""
        Public LoginRequested As Boolean
    End Class

    Friend Module PageLoader
        Private ReadOnly PageExtensions As String() = {"", ".htm", ".html", ".xhtml", ".shtml", ".txt", ".xml"}

        Public Function Load(url As Uri) As LoadResult
            Dim r As New LoadResult With {.Url = url}
            Try
                Select Case url.Scheme
                    Case "about"
                        r.Html = ""
                    Case "file"
                        Dim file As String = url.LocalPath
                        ' Only these extensions load as a page. Any other existing file, an image
                        ' included, comes back as a download, where Chromium would show an image
                        ' in the window.
                        If PageExtensions.Contains(Path.GetExtension(file).ToLowerInvariant()) Then
                            r.Html = IO.File.ReadAllText(file)
                        ElseIf IO.File.Exists(file) Then
                            r.FileName = Path.GetFileName(file)
                        Else
                            Throw New FileNotFoundException("File not found.", file)
                        End If
                    Case "http", "https"
                        LoadHttp(r)
                    Case Else
                        Throw New NotSupportedException("Unsupported address: " & url.Scheme)
                End Select
            Catch ex As WebException When ex.Status = WebExceptionStatus.TrustFailure OrElse ex.Status = WebExceptionStatus.SecureChannelFailure
                r.CertificateError = True
                r.ErrorText = ex.Message
            Catch ex As Exception
                r.ErrorText = ex.Message
            End Try
            Return r
        End Function

        ' Follows redirects itself, so that every GET passes through the interceptor.
        Private Sub LoadHttp(r As LoadResult)
            For hop As Integer = 1 To 20
                Dim request = CType(WebRequest.Create(r.Url), HttpWebRequest)
                request.AllowAutoRedirect = False
                ResourceRequest.Intercept(request)
                Dim response As HttpWebResponse
                Try
                    response = CType(request.GetResponse(), HttpWebResponse)
                Catch ex As WebException When ex.Response IsNot Nothing
                    response = CType(ex.Response, HttpWebResponse)
                End Try
                Using response
                    Dim location As String = response.Headers("Location")
                    If CInt(response.StatusCode) >= 300 AndAlso CInt(response.StatusCode) < 400 AndAlso location IsNot Nothing Then
                        r.Url = New Uri(r.Url, location)
                        Continue For
                    End If
                    If request.ServicePoint.Certificate IsNot Nothing Then r.CertIssuer = request.ServicePoint.Certificate.Issuer
                    r.LoginRequested = response.StatusCode = HttpStatusCode.Unauthorized
                    Dim type As String = If(response.ContentType, "").ToLowerInvariant()
                    ' Every text/ type, plain text included, is parsed as HTML here, so its line
                    ' breaks and runs of spaces collapse; Chromium, which Awesomium embeds, shows
                    ' plain text with its whitespace kept.
                    If type = "" OrElse type.StartsWith("text/") OrElse type.Contains("html") Then
                        ' Only the header's charset is read, with UTF-8 as the default; a charset
                        ' set in the page's meta tag is not read here, unlike in Chromium.
                        Dim encoding As Encoding = Encoding.UTF8
                        Dim charset As Match = Regex.Match(type, "charset=""?([\w-]+)")
                        If charset.Success Then
                            Try
                                encoding = Encoding.GetEncoding(charset.Groups(1).Value)
                            Catch ex As ArgumentException
                            End Try
                        End If
                        Using reader As New StreamReader(response.GetResponseStream(), encoding)
                            r.Html = reader.ReadToEnd()
                        End Using
                    Else
                        ' Images and every other non-text type become a download here, while
                        ' Chromium shows images and other types it can display inside the window.
                        request.Abort()
                        Dim disposition As Match = Regex.Match(If(response.Headers("Content-Disposition"), ""), "filename\s*=\s*""?([^"";]+)")
                        r.FileName = If(disposition.Success, Path.GetFileName(disposition.Groups(1).Value.Trim()), Path.GetFileName(Uri.UnescapeDataString(r.Url.AbsolutePath)))
                        If r.FileName = "" Then r.FileName = "download"
                    End If
                    Return
                End Using
            Next
            Throw New WebException("Too many redirects.")
        End Sub
    End Module

    Friend Class PageLink
        Public Start As Integer
        Public Length As Integer
        Public Url As Uri
        Public NewWindow As Boolean
    End Class

    ' A page as text: the title, the text with tags stripped, and where its links and images are.
    Friend Class PageText
        Public Title As String = ""
        Public Text As String = ""
        Public ReadOnly Links As New List(Of PageLink)
        Public ReadOnly Images As New List(Of PageLink)

        Private Shared ReadOnly BlockTags As String() = {"p", "div", "br", "h1", "h2", "h3", "h4", "h5", "h6", "li", "ul", "ol", "tr", "table", "hr", "pre", "blockquote", "section", "article", "header", "footer", "nav", "form", "dt", "dd", "body"}

        Public Shared Function Parse(html As String, baseUrl As Uri) As PageText
            Dim page As New PageText
            Dim t As Match = Regex.Match(html, "<title[^>]*>(.*?)</title", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If t.Success Then page.Title = Regex.Replace(WebUtility.HtmlDecode(t.Groups(1).Value), "\s+", " ").Trim()
            ' Scripts, styles and the head are dropped unrun, whereas Awesomium, built on
            ' Chromium, runs a page's scripts and applies its styles.
            html = Regex.Replace(html, "<!--.*?-->|<(script|style|head|title)\b[^>]*>.*?</\1\s*>", "", RegexOptions.IgnoreCase Or RegexOptions.Singleline)

            Dim sb As New StringBuilder
            Dim link As PageLink = Nothing
            Dim position As Integer = 0
            For Each m As Match In Regex.Matches(html, "<(/?)([a-zA-Z!?][^\s>/]*)([^>]*)>")
                page.AddText(sb, html.Substring(position, m.Index - position))
                position = m.Index + m.Length
                Dim closing As Boolean = m.Groups(1).Value = "/"
                Dim name As String = m.Groups(2).Value.ToLowerInvariant()
                Dim attributes As String = m.Groups(3).Value
                If name = "a" AndAlso Not closing Then
                    Dim href As Uri = Resolve(baseUrl, Attribute(attributes, "href"))
                    link = If(href Is Nothing, Nothing, New PageLink With {.Start = sb.Length, .Url = href, .NewWindow = Attribute(attributes, "target") = "_blank"})
                ElseIf name = "a" Then
                    If link IsNot Nothing AndAlso sb.Length > link.Start Then
                        link.Length = sb.Length - link.Start
                        page.Links.Add(link)
                    End If
                    link = Nothing
                ElseIf name = "img" Then
                    Dim alt As String = Attribute(attributes, "alt")
                    Dim image As New PageLink With {.Start = sb.Length, .Url = Resolve(baseUrl, Attribute(attributes, "src"))}
                    ' An image appears only as its alt text in brackets, or as [image], instead of
                    ' being drawn as Chromium would draw it.
                    sb.Append("[" & If(String.IsNullOrEmpty(alt), "image", alt) & "]")
                    image.Length = sb.Length - image.Start
                    If image.Url IsNot Nothing Then page.Images.Add(image)
                ElseIf name = "td" OrElse name = "th" Then
                    If Not AtBreak(sb) Then sb.Append(" ")
                ElseIf BlockTags.Contains(name) Then
                    NewLine(sb)
                End If
            Next
            page.AddText(sb, html.Substring(position))
            page.Text = sb.ToString().TrimEnd()
            Return page
        End Function

        Public Function LinkAt(list As List(Of PageLink), index As Integer) As PageLink
            Return list.FirstOrDefault(Function(l) index >= l.Start AndAlso index < l.Start + l.Length)
        End Function

        Private Sub AddText(sb As StringBuilder, raw As String)
            Dim text As String = Regex.Replace(WebUtility.HtmlDecode(raw), "\s+", " ")
            If AtBreak(sb) Then text = text.TrimStart()
            sb.Append(text)
        End Sub

        ' At the start, after a space or after a line break.
        Private Shared Function AtBreak(sb As StringBuilder) As Boolean
            Return sb.Length = 0 OrElse sb(sb.Length - 1) = " "c OrElse sb(sb.Length - 1) = vbLf
        End Function

        Private Shared Sub NewLine(sb As StringBuilder)
            While sb.Length > 0 AndAlso sb(sb.Length - 1) = " "c
                sb.Length -= 1
            End While
            If sb.Length > 0 AndAlso sb(sb.Length - 1) <> vbLf Then sb.Append(Environment.NewLine)
        End Sub

        Private Shared Function Attribute(attributes As String, name As String) As String
            Dim m As Match = Regex.Match(attributes, "\b" & name & "\s*=\s*(""([^""]*)""|'([^']*)'|([^\s>]+))", RegexOptions.IgnoreCase)
            If Not m.Success Then Return ""
            Return WebUtility.HtmlDecode(m.Groups(2).Value & m.Groups(3).Value & m.Groups(4).Value).Trim()
        End Function

        Private Shared Function Resolve(baseUrl As Uri, href As String) As Uri
            Dim result As Uri = Nothing
            If href = "" Then Return Nothing
            If Uri.TryCreate(baseUrl, href, result) Then Return result
            If Uri.TryCreate(href, UriKind.Absolute, result) Then Return result
            Return Nothing
        End Function
    End Class

End Namespace
