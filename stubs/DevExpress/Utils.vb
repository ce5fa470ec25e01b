' Stand-in for DevExpress WinForms (DevExpress.Utils): plain Windows Forms types with the members CyneRen uses.
Imports System.Globalization

Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
    End Enum

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum Locations
        [Default]
        Left
        Top
        Right
        Bottom
    End Enum

    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseImage As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
    End Class

    Public Class TextOptions
        Friend Owner As AppearanceObject
        Private _h As HorzAlignment
        Private _v As VertAlignment

        Public Property HAlignment As HorzAlignment
            Get
                Return _h
            End Get
            Set(value As HorzAlignment)
                _h = value
                Owner?.OnChanged()
            End Set
        End Property

        Public Property VAlignment As VertAlignment
            Get
                Return _v
            End Get
            Set(value As VertAlignment)
                _v = value
                Owner?.OnChanged()
            End Set
        End Property
    End Class

    ''' <summary>Font, colours, alignment and image of an element; Changed tells the owner to show them.</summary>
    Public Class AppearanceObject
        Private _font As Font
        Private _fontStyleDelta As FontStyle
        Private _foreColor As Color
        Private _backColor As Color
        Private _image As Image
        Private _imageAlign As ContentAlignment = ContentAlignment.MiddleCenter

        Public Event Changed As EventHandler

        Public Sub New()
            TextOptions.Owner = Me
        End Sub

        Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value
                OnChanged()
            End Set
        End Property

        Public Property FontStyleDelta As FontStyle
            Get
                Return _fontStyleDelta
            End Get
            Set(value As FontStyle)
                _fontStyleDelta = value
                OnChanged()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(value As Color)
                _foreColor = value
                OnChanged()
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                OnChanged()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                OnChanged()
            End Set
        End Property

        Public Property ImageAlign As ContentAlignment
            Get
                Return _imageAlign
            End Get
            Set(value As ContentAlignment)
                _imageAlign = value
                OnChanged()
            End Set
        End Property

        ''' <summary>
        ''' BackColor2 and BorderColor are kept but ApplyTo never uses them, whereas DevExpress
        ''' paints a gradient toward BackColor2 and a border in BorderColor.
        ''' </summary>
        Public Property BackColor2 As Color
        Public Property BorderColor As Color
        ''' <summary>
        ''' Options are never read or set here, and ApplyTo goes by whether a value is set, while
        ''' DevExpress turns on the matching Use flag when a property such as Font or ForeColor is
        ''' assigned and draws by those flags.
        ''' </summary>
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions

        ''' <summary>The font to draw with: Font (or the fallback) with FontStyleDelta added.</summary>
        Public Function GetFont(fallback As Font) As Font
            Dim f = If(_font, fallback)
            If f Is Nothing OrElse _fontStyleDelta = FontStyle.Regular Then Return f
            Return New Font(f, f.Style Or _fontStyleDelta)
        End Function

        ''' <summary>The content alignment that TextOptions stand for; the fallback where they are Default.</summary>
        Public Function TextAlign(fallback As ContentAlignment) As ContentAlignment
            Dim bit = CInt(Math.Log(CInt(fallback), 2))
            Dim row = bit \ 4, col = bit Mod 4
            Select Case TextOptions.VAlignment
                Case VertAlignment.Top : row = 0
                Case VertAlignment.Center : row = 1
                Case VertAlignment.Bottom : row = 2
            End Select
            Select Case TextOptions.HAlignment
                Case HorzAlignment.Near : col = 0
                Case HorzAlignment.Center : col = 1
                Case HorzAlignment.Far : col = 2
            End Select
            Return CType(1 << (row * 4 + col), ContentAlignment)
        End Function

        ''' <summary>Puts font, colours, text alignment and image on a control.</summary>
        Public Sub ApplyTo(target As Control)
            If _font IsNot Nothing OrElse _fontStyleDelta <> FontStyle.Regular Then target.Font = GetFont(target.Font)
            If Not _foreColor.IsEmpty Then target.ForeColor = _foreColor
            If Not _backColor.IsEmpty Then
                Try
                    target.BackColor = _backColor
                Catch ex As ArgumentException
                    'A control that cannot take a transparent back colour keeps its own.
                End Try
            End If
            If TypeOf target Is ButtonBase Then
                Dim b = DirectCast(target, ButtonBase)
                b.TextAlign = TextAlign(b.TextAlign)
                If _image IsNot Nothing Then b.Image = _image : b.ImageAlign = _imageAlign
            ElseIf TypeOf target Is Label Then
                Dim l = DirectCast(target, Label)
                l.TextAlign = TextAlign(l.TextAlign)
                If _image IsNot Nothing Then l.Image = _image : l.ImageAlign = _imageAlign
            End If
        End Sub
    End Class

    ''' <summary>The images of an ImageCollection as stored in a form's resources: a base64 PNG strip.</summary>
    <TypeConverter(GetType(ImageCollectionStreamerConverter))>
    Public Class ImageCollectionStreamer
        Public Property Strip As Image
    End Class

    Public Class ImageCollectionStreamerConverter
        Inherits TypeConverter

        Public Overrides Function CanConvertFrom(context As ITypeDescriptorContext, sourceType As Type) As Boolean
            Return sourceType Is GetType(String) OrElse MyBase.CanConvertFrom(context, sourceType)
        End Function

        Public Overrides Function ConvertFrom(context As ITypeDescriptorContext, culture As CultureInfo, value As Object) As Object
            Dim text = CStr(value).Trim()
            Dim streamer As New ImageCollectionStreamer
            If text <> "" Then streamer.Strip = Image.FromStream(New IO.MemoryStream(Convert.FromBase64String(text)))
            Return streamer
        End Function
    End Class

    Public Class ImageCollectionImages
        Inherits List(Of Image)
        Public ReadOnly Keys As New Dictionary(Of Integer, String)

        Public Sub SetKeyName(index As Integer, name As String)
            Keys(index) = name
        End Sub
    End Class

    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ImageSize As New Size(16, 16)
        ''' <summary>
        ''' TransparentColor is kept, but the images cut from the strip keep that colour, unlike
        ''' DevExpress, which makes pixels of TransparentColor transparent.
        ''' </summary>
        Public Property TransparentColor As Color
        Public ReadOnly Property Images As New ImageCollectionImages

        ''' <summary>Cuts the stored strip into images of ImageSize.</summary>
        Public WriteOnly Property ImageStream As ImageCollectionStreamer
            Set(value As ImageCollectionStreamer)
                If value Is Nothing OrElse value.Strip Is Nothing Then Return
                For x = 0 To value.Strip.Width - ImageSize.Width Step ImageSize.Width
                    Dim part As New Bitmap(ImageSize.Width, ImageSize.Height)
                    Using g = Graphics.FromImage(part)
                        g.DrawImage(value.Strip, New Rectangle(Point.Empty, ImageSize), New Rectangle(x, 0, ImageSize.Width, ImageSize.Height), GraphicsUnit.Pixel)
                    End Using
                    Images.Add(part)
                Next
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.Utils.Drawing.Printing

    ''' <summary>Paper sizes numbered as System.Drawing.Printing.PaperKind. A file that imports DevExpress.Utils
    ''' and writes Drawing.Printing.PaperKind reaches this namespace, as it does with the real library.</summary>
    Public Enum PaperKind
        Custom = 0
        Letter = 1
        Legal = 5
        A3 = 8
        A4 = 9
        A5 = 11
    End Enum

End Namespace
