' A design-time editor that shows a thumbnail of the icon an integer index picks. The constructor
' gets the standard image editor. GetEditStyle finds the image list of the first MenuIconProvider
' in the container, and PaintValue passes the indexed image to the image editor to draw. Until
' GetEditStyle has run, il is Nothing and nothing is painted.
Imports System.Drawing
Imports System.Drawing.Design
Imports System.ComponentModel

Class TimIconEditor
    Inherits UITypeEditor

    Dim imageEditor As UITypeEditor
    Dim il As System.Windows.Forms.ImageList

    Public Sub New()
        ' Gets the editor registered for Image, so its thumbnail drawing can be reused for the
        ' chosen icon.
        imageEditor = CType(TypeDescriptor.GetEditor(GetType(Image), _
          GetType(UITypeEditor)), _
          UITypeEditor)
    End Sub

    Private Sub FindImageList(ByVal context As ITypeDescriptorContext)
        'autodiscovery for associated ImageList
        Dim thisComponent As System.ComponentModel.Component
        ' Only the first MenuIconProvider found is used. If there is none, il keeps whatever it
        ' held before.
        For Each thisComponent In context.Container.Components
            Dim theProvider As MenuIconProvider = TryCast(thisComponent, MenuIconProvider)
            If Not theProvider Is Nothing Then
                il = theProvider.IconImageList
                Exit For
            End If
        Next
    End Sub

    Public Overloads Overrides Function GetPaintValueSupported( _
      ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean

        ' A preview box is offered exactly when the image editor supports one.
        Return imageEditor.GetPaintValueSupported(context)
    End Function

    Public Overloads Overrides Sub PaintValue( _
      ByVal e As System.Drawing.Design.PaintValueEventArgs)
        If il Is Nothing Then Exit Sub

        If il.Images.Count = 0 Then Exit Sub

        If Not imageEditor Is Nothing And TypeOf e.Value Is Integer Then
            Dim index As Integer = CInt(e.Value)
            ' With 3 images, indexes 0 to 2 paint. The default -1, or 3, paints nothing.
            If index >= 0 And index <= (il.Images.Count - 1) Then
                imageEditor.PaintValue( _
                  New PaintValueEventArgs( _
                    e.Context, _
                    il.Images(index), _
                    e.Graphics, _
                    e.Bounds))
            End If
        End If
    End Sub

    Public Overloads Overrides Function GetEditStyle( _
      ByVal context As System.ComponentModel.ITypeDescriptorContext) _
      As System.Drawing.Design.UITypeEditorEditStyle

        ' Finding the list here is what later lets PaintValue show icons. The editor only paints:
        ' it offers no button, as it has no dialog of its own (the index is typed or chosen).
        FindImageList(context)
        Return UITypeEditorEditStyle.None
    End Function

End Class
