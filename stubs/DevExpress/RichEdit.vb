' Stand-in for DevExpress.XtraRichEdit (rich text editor control), built on the WinForms RichTextBox.
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

Namespace DevExpress.XtraRichEdit

    Public Enum DocumentFormat
        Undefined
        PlainText
        Rtf
        Html
        OpenXml
        Mht
        WordML
        OpenDocument
        Doc
    End Enum

    Public Enum RichEditRulerVisibility
        Auto
        Visible
        Hidden
    End Enum

    Public Enum RichEditViewType
        Simple
        Draft
        PrintLayout
    End Enum

    Public Class DocumentSaveOptions
        Public Property CurrentFormat As DocumentFormat = DocumentFormat.Undefined
        Public Property DefaultFormat As DocumentFormat = DocumentFormat.Rtf
        Public Property CurrentFileName As String = ""
        Public Property DefaultFileName As String = ""
    End Class

    Public Class RulerOptions
        Public Property Visibility As RichEditRulerVisibility = RichEditRulerVisibility.Auto
    End Class

    Public Class RichEditControlOptions
        Public ReadOnly Property DocumentSaveOptions As New DocumentSaveOptions()
        Public ReadOnly Property HorizontalRuler As New RulerOptions()
        Public ReadOnly Property VerticalRuler As New RulerOptions()
    End Class

    ''' <summary>
    ''' ZoomFactor, Padding and AllowDisplayLineNumbers are only stored here and change nothing on
    ''' screen, while in DevExpress they set the view's zoom, page padding and line numbering.
    ''' </summary>
    Public Class RichEditView
        Public Property Padding As Padding
        Public Property ZoomFactor As Single = 1.0!
        Public Property AllowDisplayLineNumbers As Boolean
    End Class

    Public Class RichEditViewRepository
        Public ReadOnly Property SimpleView As New RichEditView()
        Public ReadOnly Property DraftView As New RichEditView()
        Public ReadOnly Property PrintLayoutView As New RichEditView()
    End Class

    ''' <summary>Rich text editor: loads RTF as formatted text, HTML and plain text as text.</summary>
    Public Class RichEditControl
        Inherits RichTextBox

        Private ReadOnly m_options As New RichEditControlOptions()
        Private ReadOnly m_views As New RichEditViewRepository()

        Public Property ActiveViewType As RichEditViewType = RichEditViewType.PrintLayout

        Public ReadOnly Property Options As RichEditControlOptions
            Get
                Return m_options
            End Get
        End Property

        Public ReadOnly Property Views As RichEditViewRepository
            Get
                Return m_views
            End Get
        End Property

        Public Sub LoadDocument(ByVal fileName As String)
            Dim ext = Path.GetExtension(fileName).ToLowerInvariant()
            Dim fmt = DocumentFormat.PlainText
            If ext = ".rtf" Then
                fmt = DocumentFormat.Rtf
            ElseIf ext = ".htm" OrElse ext = ".html" Then
                fmt = DocumentFormat.Html
            End If
            LoadDocument(fileName, fmt)
        End Sub

        Public Sub LoadDocument(ByVal fileName As String, ByVal documentFormat As DocumentFormat)
            Dim content = File.ReadAllText(fileName)
            Select Case documentFormat
                Case DocumentFormat.Rtf
                    Try
                        Rtf = content
                    Catch
                        Text = content
                    End Try
                ' HTML and MHT lose all their formatting in this stub because HtmlToText reduces
                ' them to text, whereas DevExpress imports them as formatted documents.
                Case DocumentFormat.Html, DocumentFormat.Mht
                    Text = HtmlToText(content)
                Case Else
                    Text = content
            End Select
            m_options.DocumentSaveOptions.CurrentFileName = fileName
            m_options.DocumentSaveOptions.CurrentFormat = documentFormat
            SelectionStart = 0
            SelectionLength = 0
        End Sub

        Public Property HtmlText As String
            Get
                ' The getter only wraps the plain text in a pre block, so no formatting survives,
                ' unlike DevExpress, which exports the document's formatting as HTML.
                Return "<html><body><pre>" & System.Net.WebUtility.HtmlEncode(Text) & "</pre></body></html>"
            End Get
            Set(ByVal value As String)
                Text = HtmlToText(value)
            End Set
        End Property

        ''' <summary>The visible text of an HTML page: tags dropped, breaks kept, entities decoded.</summary>
        Private Shared Function HtmlToText(ByVal html As String) As String
            Dim s = Regex.Replace(html, "<(script|style|head)[^>]*>.*?</\1>", "", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            s = Regex.Replace(s, "\s+", " ")
            s = Regex.Replace(s, "<(br|/p|/div|/h[1-6]|/li|/tr)[^>]*>", vbLf, RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "<[^>]+>", "")
            s = System.Net.WebUtility.HtmlDecode(s)
            Dim lines = s.Split(ControlChars.Lf).Select(Function(l) l.Trim())
            Return String.Join(vbLf, lines).Trim()
        End Function
    End Class

End Namespace
