' Stand-in for the DevExpress.Utils namespace of the DevExpress WinForms suite (appearance, formats, image collections, tooltips, wait dialog), built on System.Windows.Forms.
Imports System.Globalization

Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
    End Enum

    Public Enum HorzAlignment
        [Default] = 0
        Near = 1
        Center = 2
        Far = 3
    End Enum

    Public Enum VertAlignment
        [Default] = 0
        Top = 1
        Center = 2
        Bottom = 3
    End Enum

    Public Enum FormatType
        None = 0
        Numeric = 1
        DateTime = 2
        Custom = 3
    End Enum

    Public Enum Trimming
        [Default] = 0
        None = 1
        Character = 2
        Word = 3
        EllipsisCharacter = 4
        EllipsisWord = 5
        EllipsisPath = 6
    End Enum

    Public Enum WordWrap
        [Default] = 0
        Wrap = 1
        NoWrap = 2
    End Enum

    Public Enum ToolTipIconType
        None = 0
        Application = 1
        Asterisk = 2
        [Error] = 3
        Exclamation = 4
        Hand = 5
        Information = 6
        Question = 7
        Warning = 8
        WindLogo = 9
    End Enum

    Public Enum EditorShowMode
        [Default] = 0
        MouseDown = 1
        MouseUp = 2
        Click = 3
        MouseDownFocused = 4
    End Enum

    ''' <summary>Which appearance settings are in force.</summary>
    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseImage As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment = HorzAlignment.Default
        Public Property VAlignment As VertAlignment = VertAlignment.Default
        Public Property Trimming As Trimming = Trimming.Default
        Public Property WordWrap As WordWrap = WordWrap.Default
    End Class

    ''' <summary>Colours, font and text options of a visual element.</summary>
    Public Class AppearanceObject
        Private fBackColor As Color = Color.Empty
        Private fForeColor As Color = Color.Empty
        Private fFont As Font
        Private ReadOnly fOptions As New AppearanceOptions
        Private ReadOnly fTextOptions As New TextOptions

        ''' <summary>Raised when a colour or the font changes, so the owner can repaint.</summary>
        Public Event Changed As EventHandler

        Public Property BackColor As Color
            Get
                Return fBackColor
            End Get
            Set(value As Color)
                fBackColor = value
                fOptions.UseBackColor = Not value.IsEmpty
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property BackColor2 As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty

        Public Property ForeColor As Color
            Get
                Return fForeColor
            End Get
            Set(value As Color)
                fForeColor = value
                fOptions.UseForeColor = Not value.IsEmpty
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Font As Font
            Get
                Return fFont
            End Get
            Set(value As Font)
                fFont = value
                fOptions.UseFont = value IsNot Nothing
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public ReadOnly Property Options As AppearanceOptions
            Get
                Return fOptions
            End Get
        End Property

        Public ReadOnly Property TextOptions As TextOptions
            Get
                Return fTextOptions
            End Get
        End Property

        ''' <summary>Fills the bounds with the back colour (cache is accepted and ignored).</summary>
        Public Sub DrawBackground(ByVal graphics As Graphics, ByVal cache As Object, ByVal bounds As Rectangle)
            If graphics Is Nothing Then Exit Sub
            ' Only a flat fill is drawn here: BackColor2 and BorderColor are ignored, whereas
            ' DevExpress can paint a gradient toward BackColor2.
            Dim c As Color = IIf(fBackColor.IsEmpty, SystemColors.Control, fBackColor)
            Using b As New SolidBrush(c)
                graphics.FillRectangle(b, bounds)
            End Using
        End Sub

        ''' <summary>
        ''' This stub draws nothing, unlike DevExpress, which draws the text inside the bounds with
        ''' this appearance's font, colour and text options.
        ''' </summary>
        Public Sub DrawString(ByVal cache As Object, ByVal text As String, ByVal bounds As Rectangle)
        End Sub

        Public Sub Assign(ByVal source As AppearanceObject)
            ' BackColor2, BorderColor and the UseBorderColor and UseImage options are not copied
            ' in this stub, unlike DevExpress, whose Assign copies every appearance setting of the
            ' source.
            If source Is Nothing Then Exit Sub
            fBackColor = source.fBackColor
            fForeColor = source.fForeColor
            fFont = source.fFont
            fOptions.UseBackColor = source.fOptions.UseBackColor
            fOptions.UseForeColor = source.fOptions.UseForeColor
            fOptions.UseFont = source.fOptions.UseFont
            fOptions.UseTextOptions = source.fOptions.UseTextOptions
            fTextOptions.HAlignment = source.fTextOptions.HAlignment
            fTextOptions.VAlignment = source.fTextOptions.VAlignment
            fTextOptions.Trimming = source.fTextOptions.Trimming
            fTextOptions.WordWrap = source.fTextOptions.WordWrap
        End Sub

        ''' <summary>The horizontal alignment as a WinForms alignment.</summary>
        Public Function GetHorizontalAlignment(ByVal dflt As HorizontalAlignment) As HorizontalAlignment
            Select Case fTextOptions.HAlignment
                Case HorzAlignment.Near : Return HorizontalAlignment.Left
                Case HorzAlignment.Center : Return HorizontalAlignment.Center
                Case HorzAlignment.Far : Return HorizontalAlignment.Right
            End Select
            Return dflt
        End Function
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    ''' <summary>How a value is turned into display text (FormatType + FormatString).</summary>
    Public Class FormatInfo
        Private fFormatType As FormatType = FormatType.None
        Private fFormatString As String = ""

        Public Event Changed As EventHandler

        Public Property FormatType As FormatType
            Get
                Return fFormatType
            End Get
            Set(value As FormatType)
                fFormatType = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property FormatString As String
            Get
                Return fFormatString
            End Get
            Set(value As String)
                fFormatString = IIf(value Is Nothing, "", value)
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Format As IFormatProvider

        Public ReadOnly Property IsEmpty As Boolean
            Get
                Return fFormatType = FormatType.None AndAlso fFormatString = ""
            End Get
        End Property

        Public Sub Assign(ByVal source As FormatInfo)
            If source Is Nothing Then Exit Sub
            fFormatType = source.fFormatType
            fFormatString = source.fFormatString
            Format = source.Format
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Applies the format: Numeric formats numbers (also numeric strings), DateTime formats dates
        ''' (also date strings); a FormatString with "{0" is used as a composite format. Nothing/DBNull give "".</summary>
        Public Function GetDisplayText(ByVal value As Object) As String
            If value Is Nothing OrElse value Is DBNull.Value Then Return ""
            Dim fs As String = fFormatString
            Try
                Select Case fFormatType
                    Case FormatType.Numeric
                        Dim d As Decimal
                        If TypeOf value Is Double OrElse TypeOf value Is Single Then
                            Dim dbl As Double = CDbl(value)
                            If Double.IsNaN(dbl) OrElse Double.IsInfinity(dbl) Then Return dbl.ToString()
                            If fs = "" Then Return dbl.ToString()
                            Return ApplyFormat(dbl, fs)
                        ElseIf IsNumericValue(value) Then
                            d = Convert.ToDecimal(value)
                        ElseIf TypeOf value Is String AndAlso Decimal.TryParse(CStr(value), NumberStyles.Any, CultureInfo.CurrentCulture, d) Then
                        Else
                            Return ApplyFormat(value, fs)
                        End If
                        If fs = "" Then Return d.ToString()
                        Return ApplyFormat(d, fs)
                    Case FormatType.DateTime
                        Dim dt As Date
                        If TypeOf value Is Date Then
                            dt = CDate(value)
                        ElseIf TypeOf value Is TimeSpan Then
                            dt = Date.MinValue.Add(CType(value, TimeSpan))
                        ElseIf TypeOf value Is String AndAlso Date.TryParse(CStr(value), dt) Then
                        Else
                            Return ApplyFormat(value, fs)
                        End If
                        If fs = "" Then fs = "d"
                        Return ApplyFormat(dt, fs)
                    Case Else
                        If fs = "" Then Return Convert.ToString(value)
                        Return ApplyFormat(value, fs)
                End Select
            Catch ex As FormatException
                Return Convert.ToString(value)
            End Try
        End Function

        Private Function ApplyFormat(ByVal value As Object, ByVal fs As String) As String
            If fs = "" Then Return Convert.ToString(value)
            If fs.Contains("{0") Then Return String.Format(Format, fs, value)
            Dim f As IFormattable = TryCast(value, IFormattable)
            If f Is Nothing Then Return Convert.ToString(value)
            Return f.ToString(fs, Format)
        End Function

        Friend Shared Function IsNumericValue(ByVal value As Object) As Boolean
            Select Case Type.GetTypeCode(value.GetType())
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                     TypeCode.Int64, TypeCode.UInt64, TypeCode.Decimal, TypeCode.Double, TypeCode.Single
                    Return True
            End Select
            Return False
        End Function
    End Class

    ''' <summary>Keyboard shortcut of an editor button.</summary>
    Public Class KeyShortcut
        Public Sub New()
            Me.New(Keys.None)
        End Sub
        Public Sub New(ByVal key As Keys)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As Keys
        Public Shared ReadOnly Property Empty As KeyShortcut
            Get
                Return New KeyShortcut(Keys.None)
            End Get
        End Property
    End Class

    ''' <summary>A point with Single coordinates (report layout).</summary>
    <Serializable()>
    Public Structure PointFloat
        Public Sub New(ByVal x As Single, ByVal y As Single)
            Me.X = x
            Me.Y = y
        End Sub
        Public Property X As Single
        Public Property Y As Single
        Public Function ToPoint() As Point
            Return New Point(CInt(X), CInt(Y))
        End Function
    End Structure

#Region "Image collection"

    ''' <summary>Stream of images a designer stores in the resources. Here it only carries how many
    ''' (placeholder) images the collection holds: the .resx value is that number.</summary>
    <Serializable()>
    <TypeConverter(GetType(ImageCollectionStreamerConverter))>
    Public Class ImageCollectionStreamer
        Public Sub New()
        End Sub
        Public Sub New(ByVal count As Integer)
            Me.Count = count
        End Sub
        Public Property Count As Integer
    End Class

    ''' <summary>Reads an ImageCollectionStreamer from a string holding the image count.</summary>
    Public Class ImageCollectionStreamerConverter
        Inherits TypeConverter

        Public Overrides Function CanConvertFrom(ByVal context As ITypeDescriptorContext, ByVal sourceType As Type) As Boolean
            If sourceType Is GetType(String) OrElse sourceType Is GetType(Byte()) Then Return True
            Return MyBase.CanConvertFrom(context, sourceType)
        End Function

        Public Overrides Function CanConvertTo(ByVal context As ITypeDescriptorContext, ByVal destinationType As Type) As Boolean
            If destinationType Is GetType(String) Then Return True
            Return MyBase.CanConvertTo(context, destinationType)
        End Function

        Public Overrides Function ConvertFrom(ByVal context As ITypeDescriptorContext, ByVal culture As CultureInfo, ByVal value As Object) As Object
            If TypeOf value Is String Then
                Dim n As Integer
                Integer.TryParse(CStr(value).Trim(), NumberStyles.Integer, CultureInfo.InvariantCulture, n)
                Return New ImageCollectionStreamer(Math.Max(0, n))
            ElseIf TypeOf value Is Byte() Then
                ' A byte array gives an empty streamer here, while in DevExpress those bytes hold
                ' the serialized images, which are read back into the collection.
                Return New ImageCollectionStreamer(0)
            End If
            Return MyBase.ConvertFrom(context, culture, value)
        End Function

        Public Overrides Function ConvertTo(ByVal context As ITypeDescriptorContext, ByVal culture As CultureInfo, ByVal value As Object, ByVal destinationType As Type) As Object
            If destinationType Is GetType(String) AndAlso TypeOf value Is ImageCollectionStreamer Then
                Return CType(value, ImageCollectionStreamer).Count.ToString(CultureInfo.InvariantCulture)
            End If
            Return MyBase.ConvertTo(context, culture, value, destinationType)
        End Function
    End Class

    ''' <summary>The images of an ImageCollection, with optional key names.</summary>
    Public Class ImageCollectionImages
        Inherits System.Collections.ObjectModel.Collection(Of Image)

        Private ReadOnly fKeys As New Dictionary(Of Integer, String)

        ''' <summary>Names the image at index; ignored when there is no such image.</summary>
        Public Sub SetKeyName(ByVal index As Integer, ByVal name As String)
            If index < 0 OrElse index >= Count Then Exit Sub
            fKeys(index) = name
        End Sub

        Public Function GetKeyName(ByVal index As Integer) As String
            Dim s As String = Nothing
            If fKeys.TryGetValue(index, s) Then Return s
            Return ""
        End Function

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As Image
            Get
                For Each kv In fKeys
                    If String.Equals(kv.Value, name, StringComparison.OrdinalIgnoreCase) AndAlso kv.Key < Count Then Return MyBase.Item(kv.Key)
                Next
                Return Nothing
            End Get
        End Property

        Public Sub AddRange(ByVal images As Image())
            If images Is Nothing Then Exit Sub
            For Each img In images
                Add(img)
            Next
        End Sub

        Protected Overrides Sub ClearItems()
            fKeys.Clear()
            MyBase.ClearItems()
        End Sub
    End Class

    ''' <summary>A list of images used by buttons, bars, navigators and image combos.</summary>
    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly fImages As New ImageCollectionImages
        Private fStreamer As ImageCollectionStreamer

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Images As ImageCollectionImages
            Get
                Return fImages
            End Get
        End Property

        Public Property ImageSize As Size = New Size(16, 16)

        Public Property TransparentColor As Color = Color.Transparent

        ''' <summary>Setting it replaces the images with as many blank placeholders as the streamer counts.</summary>
        Public Property ImageStream As ImageCollectionStreamer
            Get
                Return fStreamer
            End Get
            Set(value As ImageCollectionStreamer)
                fStreamer = value
                If value Is Nothing Then Exit Property
                fImages.Clear()
                ' Every placeholder is 16 by 16 whatever ImageSize says, and no stored image is
                ' restored, unlike DevExpress, which loads the images kept in the stream.
                For i As Integer = 1 To value.Count
                    fImages.Add(New Bitmap(16, 16))
                Next
            End Set
        End Property

        Public Sub AddImage(ByVal image As Image)
            fImages.Add(image)
        End Sub

        ''' <summary>The image at index, or Nothing when there is none.</summary>
        Public Function GetImage(ByVal index As Integer) As Image
            If index < 0 OrElse index >= fImages.Count Then Return Nothing
            Return fImages(index)
        End Function

        ''' <summary>A WinForms ImageList holding the same images.</summary>
        Public Function ToImageList() As ImageList
            Dim il As New ImageList()
            il.ImageSize = ImageSize
            For Each img In fImages
                If img IsNot Nothing Then il.Images.Add(img)
            Next
            Return il
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

#End Region

#Region "Tooltips"

    ''' <summary>What a tooltip controller shows for the object under the mouse.</summary>
    Public Class ToolTipControlInfo
        Public Sub New()
        End Sub
        Public Sub New(ByVal [object] As Object, ByVal text As String)
            Me.Object = [object]
            Me.Text = text
        End Sub
        Public Sub New(ByVal [object] As Object, ByVal text As String, ByVal title As String)
            Me.New([object], text)
            Me.Title = title
        End Sub
        Public Property [Object] As Object
        Public Property Text As String
        Public Property Title As String
        Public Property IconType As ToolTipIconType
    End Class

    Public Class ToolTipControllerGetActiveObjectInfoEventArgs
        Inherits EventArgs
        Public Sub New(ByVal control As Control, ByVal info As ToolTipControlInfo, ByVal controlMousePosition As Point)
            Me.SelectedControl = control
            Me.Info = info
            Me.ControlMousePosition = controlMousePosition
        End Sub
        Public ReadOnly Property SelectedControl As Control
        Public ReadOnly Property ControlMousePosition As Point
        Public Property Info As ToolTipControlInfo
    End Class

    Public Delegate Sub ToolTipControllerGetActiveObjectInfoEventHandler(ByVal sender As Object, ByVal e As ToolTipControllerGetActiveObjectInfoEventArgs)

    ''' <summary>Shows tooltips for its client controls: fixed texts (SetToolTip) or texts the handler of
    ''' GetActiveObjectInfo supplies for the point under the mouse.</summary>
    Public Class ToolTipController
        Inherits Component

        Private ReadOnly fTip As New ToolTip()
        Private ReadOnly fClients As New List(Of Control)
        Private ReadOnly fLastObject As New Dictionary(Of Control, Object)

        Public Event GetActiveObjectInfo As ToolTipControllerGetActiveObjectInfoEventHandler

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Active As Boolean = True
        ''' <summary>
        ''' Rounded, ShowBeak, ToolTipType and AllowHtmlText are only stored in this stub and change
        ''' nothing about the tip, while in DevExpress they set its shape, beak, style and HTML
        ''' formatting.
        ''' </summary>
        Public Property Rounded As Boolean
        Public Property ShowBeak As Boolean
        Public Property ToolTipType As Object
        Public Property AllowHtmlText As Boolean

        Public Property InitialDelay As Integer
            Get
                Return fTip.InitialDelay
            End Get
            Set(value As Integer)
                fTip.InitialDelay = value
            End Set
        End Property

        Public Property AutoPopDelay As Integer
            Get
                Return fTip.AutoPopDelay
            End Get
            Set(value As Integer)
                fTip.AutoPopDelay = value
            End Set
        End Property

        Public Sub SetToolTip(ByVal control As Control, ByVal text As String)
            If control Is Nothing Then Exit Sub
            fTip.SetToolTip(control, text)
        End Sub

        Public Function GetToolTip(ByVal control As Control) As String
            If control Is Nothing Then Return ""
            Return fTip.GetToolTip(control)
        End Function

        ''' <summary>
        ''' The title is dropped in this stub, while DevExpress shows it as the heading of that
        ''' control's tooltip.
        ''' </summary>
        Public Sub SetTitle(ByVal control As Control, ByVal title As String)
        End Sub

        ''' <summary>Makes the controller ask GetActiveObjectInfo while the mouse moves over control.</summary>
        Public Sub AddClientControl(ByVal control As Control)
            If control Is Nothing OrElse fClients.Contains(control) Then Exit Sub
            fClients.Add(control)
            AddHandler control.MouseMove, AddressOf Client_MouseMove
            AddHandler control.MouseLeave, AddressOf Client_MouseLeave
        End Sub

        Public Sub RemoveClientControl(ByVal control As Control)
            If control Is Nothing OrElse Not fClients.Contains(control) Then Exit Sub
            fClients.Remove(control)
            RemoveHandler control.MouseMove, AddressOf Client_MouseMove
            RemoveHandler control.MouseLeave, AddressOf Client_MouseLeave
            fTip.Hide(control)
        End Sub

        ''' <summary>Raises GetActiveObjectInfo for a point of control and returns the info the handler set.</summary>
        Public Function RaiseGetActiveObjectInfo(ByVal control As Control, ByVal controlMousePosition As Point) As ToolTipControlInfo
            Dim e As New ToolTipControllerGetActiveObjectInfoEventArgs(control, Nothing, controlMousePosition)
            RaiseEvent GetActiveObjectInfo(Me, e)
            Return e.Info
        End Function

        Private Sub Client_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
            If Not Active Then Exit Sub
            Dim c As Control = CType(sender, Control)
            Dim info As ToolTipControlInfo = RaiseGetActiveObjectInfo(c, e.Location)
            Dim key As Object = Nothing
            If info IsNot Nothing Then key = If(info.Object, info.Text)
            Dim last As Object = Nothing
            fLastObject.TryGetValue(c, last)
            If Object.Equals(key, last) Then Exit Sub
            fLastObject(c) = key
            If info Is Nothing OrElse String.IsNullOrEmpty(info.Text) Then
                fTip.Hide(c)
            Else
                ' Only Text is shown here, and the info's Title and IconType are not drawn, unlike
                ' DevExpress, which shows them with the tip.
                fTip.Show(info.Text, c, e.X + 12, e.Y + 18, Math.Max(1000, AutoPopDelay))
            End If
        End Sub

        Private Sub Client_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
            Dim c As Control = CType(sender, Control)
            fLastObject.Remove(c)
            fTip.Hide(c)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                For Each c In fClients.ToArray()
                    RemoveClientControl(c)
                Next
                fTip.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

#End Region

    ''' <summary>A small "please wait" window shown while long work runs; it shows itself when created.
    ''' Close may be called more than once.</summary>
    Public Class WaitDialogForm
        Inherits Form

        Private ReadOnly fLabel As New Label()
        Private fTitle As String

        Public Sub New()
            Me.New("Loading Data. Please Wait.", "")
        End Sub

        Public Sub New(ByVal caption As String)
            Me.New(caption, "")
        End Sub

        Public Sub New(ByVal caption As String, ByVal title As String)
            Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
            Me.StartPosition = FormStartPosition.CenterScreen
            Me.ShowInTaskbar = False
            Me.ControlBox = False
            Me.TopMost = True
            Me.Size = New Size(260, 90)
            fLabel.Dock = DockStyle.Fill
            fLabel.TextAlign = ContentAlignment.MiddleCenter
            Me.Controls.Add(fLabel)
            fTitle = title
            SetCaption(caption)
            Me.Show()
            Me.Refresh()
        End Sub

        Public ReadOnly Property Caption As String
            Get
                Return fLabel.Text
            End Get
        End Property

        Public Sub SetCaption(ByVal newCaption As String)
            fLabel.Text = newCaption
            Me.Text = IIf(String.IsNullOrEmpty(fTitle), newCaption, fTitle)
            If Visible Then fLabel.Refresh()
        End Sub

        Public Shadows Sub Close()
            If IsDisposed Then Exit Sub
            MyBase.Close()
        End Sub
    End Class

End Namespace
