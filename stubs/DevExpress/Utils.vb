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

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseImage As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
    End Class

    ''' <summary>Font, colours and image of an element; the stand-in applies Font and ForeColor where it draws.</summary>
    Public Class AppearanceObject
        Public Property Font As Font
        Public Property FontStyleDelta As FontStyle
        Public Property ForeColor As Color
        Public Property BackColor As Color
        Public Property Image As Image
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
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
