Imports System.Drawing
Imports System.Drawing.Design
Imports System.ComponentModel
Imports System.Windows.Forms

''' <summary>
''' Each name here must match a Get&lt;Name&gt;/Set&lt;Name&gt; method pair on this class, or
''' the designer cannot find the extended property on menu items.
''' </summary>
<ProvidePropertyAttribute("DrawSpecial", GetType(System.Windows.Forms.MenuItem)), _
ProvidePropertyAttribute("ImageList", GetType(System.Windows.Forms.MenuItem)), _
ProvidePropertyAttribute("ImageIndex", GetType(System.Windows.Forms.MenuItem))> _
Public Class MenuIconProvider
    Inherits System.ComponentModel.Component
    Implements IExtenderProvider

    Private _imageIndexes As New Collections.Hashtable
    Private _imageList As New System.Windows.Forms.ImageList
    Private _itemPadding As Integer = 1

    ''' <summary>
    ''' The implicit cast throws when ctl is not a MenuItem; the empty Catch turns that into
    ''' False. Top-level items sitting directly in a MainMenu bar are not extended.
    ''' </summary>
    Private Function IExtenderProvider_CanExtend(ByVal ctl As Object) As Boolean Implements System.ComponentModel.IExtenderProvider.CanExtend
        Try
            Dim temp As System.Windows.Forms.MenuItem = ctl
            If Not TypeOf temp.Parent Is System.Windows.Forms.MainMenu Then
                Return True
            End If
        Catch
        End Try

        Return False
    End Function

    ''' <summary>
    ''' The editor is found by this type name string, so renaming or moving TimIconEditor must
    ''' update it here and on GetImageIndex.
    ''' </summary>
    <TypeConverter(GetType(System.Windows.Forms.ImageIndexConverter)), _
        Editor("MenuIconProvider.TimIconEditor", _
      GetType(System.Drawing.Design.UITypeEditor)), _
      DefaultValue(-1)> _
    Public Sub SetImageIndex(ByVal ctl As System.Windows.Forms.MenuItem, ByVal value As Integer)
        ' Keyed by the MenuItem itself; setting an index again replaces the earlier one.
        If Not _imageIndexes.Contains(ctl) Then
            _imageIndexes.Add(ctl, value)
        Else
            _imageIndexes.Item(ctl) = value
        End If
    End Sub

    <TypeConverter(GetType(System.Windows.Forms.ImageIndexConverter)), _
        Editor("MenuIconProvider.TimIconEditor", _
      GetType(System.Drawing.Design.UITypeEditor)), _
      DefaultValue(-1)> _
    Public Function GetImageIndex(ByVal ctl As System.Windows.Forms.MenuItem) As Integer
        ' Hashtable returns Nothing for an item never set, which maps to -1 to agree with
        ' DefaultValue(-1).
        If _imageIndexes.Item(ctl) Is Nothing Then
            Return -1
        Else
            Return _imageIndexes.Item(ctl)
        End If
    End Function

    ''' <summary>
    ''' Every item shares the provider's one list, so this is hidden from the property grid.
    ''' </summary>
    <System.ComponentModel.BrowsableAttribute(False)> _
    Public Function GetImageList(ByVal ctl As System.Windows.Forms.MenuItem) As System.Windows.Forms.ImageList
        Return _imageList
    End Function

    Public Sub SetDrawSpecial(ByVal ctl As System.Windows.Forms.MenuItem, ByVal value As Boolean)
        If Not _imageList Is Nothing Then
            ' Owner drawing is hooked only at run time, so the designer keeps showing standard
            ' menus. Handlers from an earlier call are taken off first, so each is hooked once.
            If Not DesignMode Then
                RemoveHandler ctl.MeasureItem, AddressOf menuMeasure
                RemoveHandler ctl.DrawItem, AddressOf menuDraw
                If value Then
                    AddHandler ctl.MeasureItem, AddressOf menuMeasure
                    AddHandler ctl.DrawItem, AddressOf menuDraw
                End If
                ctl.OwnerDraw = value
            End If
        End If
    End Sub

    <System.ComponentModel.BrowsableAttribute(False)> _
    Public Function GetDrawSpecial(ByVal ctl As System.Windows.Forms.MenuItem) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Any failure here is swallowed and the item keeps its default size.
    ''' </summary>
    Public Overridable Sub menuMeasure(ByVal sender As Object, ByVal e As MeasureItemEventArgs)
        Try
            Dim thisMenu As System.Windows.Forms.MenuItem = CType(sender, System.Windows.Forms.MenuItem)

            Dim itemGraphics As Graphics
            itemGraphics = e.Graphics

            Dim imageSize As Size
            imageSize = _imageList.ImageSize

            Dim menuItemSize As New SizeF
            Dim itemSize As New SizeF
            If (thisMenu.Text <> "-") Then

                'measure the item text.
                itemSize = itemGraphics.MeasureString(thisMenu.Text, menuFont)

                ' Height is the taller of icon and text, with 4 extra for text. Example: 16
                ' high icon, 13 high text, padding 1 gives 16 + 2 + 2 = 20.
                If _imageList.ImageSize.Height > itemSize.Height Then
                    menuItemSize.Height = _imageList.ImageSize.Height
                Else
                    menuItemSize.Height = (itemSize.Height + 4)
                End If

                'add image width.
                menuItemSize.Width = imageSize.Width

                'add text width.
                menuItemSize.Width += itemSize.Width

                If Not thisMenu.Shortcut = System.Windows.Forms.Shortcut.None Then
                    'add whitespace and shortcut width (if required).
                    menuItemSize.Width += itemGraphics.MeasureString("   " & GetFriendlyShortcut(thisMenu.Shortcut), (New System.Windows.Forms.Control).Font).Width
                End If

                ' Width example, no shortcut: 16 icon + 60 text + 16 + 2 padding = 94.
                menuItemSize.Width += 16

                'add margin to width.
                e.ItemWidth = Convert.ToInt32(menuItemSize.Width + (_itemPadding * 2))
                e.ItemHeight = Convert.ToInt32(menuItemSize.Height + (_itemPadding * 2) + 2)
            Else
                ' Separators ("-") get a fixed 4 x 4 slot, matching the 2 pixel line drawn 2
                ' pixels down in menuDraw.
                e.ItemHeight = 4
                e.ItemWidth = 4
            End If
        Catch
        End Try
    End Sub

    Public Overridable Sub menuDraw(ByVal sender As Object, ByVal e As DrawItemEventArgs)

        Try

            Dim g As Graphics
            g = e.Graphics

            Dim mi As System.Windows.Forms.MenuItem
            mi = CType(sender, System.Windows.Forms.MenuItem)

            Dim itemSize As New Size
            Dim outer As Rectangle = e.Bounds
            Dim background As Brush
            Dim textBrush As Brush

            Dim selected As Boolean
            Dim checked As Boolean
            Dim disabled As Boolean
            Dim havePicture As Boolean

            ' Icon cell is the image plus padding on each side plus 2; a 16 x 16 image with
            ' padding 1 gives 20 x 20. It also frames the check mark.
            Dim imageRect As New Rectangle(e.Bounds.Left, e.Bounds.Top, _imageList.ImageSize.Width + (_itemPadding * 2) + 2, _imageList.ImageSize.Height + (_itemPadding * 2) + 2)

            'If this is a seperator (either legit or due to MainMenu property...):
            If mi.Text = "-" Then
                'paint a seperator line.
                outer.Height = 2
                outer.Y += 2
                ControlPaint.DrawBorder3D(g, outer, Border3DStyle.SunkenOuter)
                Return
            End If

            If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
                textBrush = SystemBrushes.HighlightText
                background = SystemBrushes.Highlight
                selected = True
            Else
                textBrush = SystemBrushes.ControlText
                background = SystemBrushes.Menu
            End If

            'If this item is disabled
            If (e.State And DrawItemState.Disabled) = DrawItemState.Disabled Then
                'We need to know, so's we can dim the icon if selected (and thus cancel the highlight).
                disabled = True
            End If

            'If the checked bit is set...
            If (e.State And DrawItemState.Checked) = DrawItemState.Checked Then
                'flag the checked status.
                [checked] = True
            End If

            'Do we have an icon?
            If Me.GetImageIndex(mi) <> -1 Then
                'Yes...
                havePicture = True
            End If

            'If we need to leave space on the left for pictures or checks:
            If selected And havePicture Or checked Then
                'Increase the margin between the background and the text.
                itemSize = _imageList.ImageSize
                ' And binds tighter than Or, so this reads (selected And havePicture) Or
                ' checked.
                outer.X += itemSize.Width + (_itemPadding * 2) + 1
                outer.Width -= itemSize.Width + (_itemPadding * 2) + 1
            End If

            'Paint the entire background of where our drawing space will be.
            g.FillRectangle(SystemBrushes.Menu, e.Bounds)

            'If not a disabled item that was just selected...
            If Not disabled Then
                'then we'll draw a background.
                g.FillRectangle(background, outer)
            End If

            'if we have a image:
            If havePicture Then
                ' Recolouring TransparentColor lets the menu background show through the icon.
                Dim bitmap As Bitmap = CType(_imageList.Images(GetImageIndex(mi)), Bitmap)
                bitmap.MakeTransparent(_imageList.TransparentColor)
                'Is the item disabled?
                If disabled Then
                    'Yes, paint it dimmed.
                    ControlPaint.DrawImageDisabled(g, bitmap, e.Bounds.Left + _itemPadding + 1, e.Bounds.Top + _itemPadding + 1, CType(background, SolidBrush).Color)
                Else
                    'No, paint it normally.
                    g.DrawImage(bitmap, e.Bounds.Left + _itemPadding + 1, e.Bounds.Top + _itemPadding + 1)
                End If

                'If the icon is selected...
                If selected And Not (checked Or disabled) Then
                    'Place an outline around the icon.
                    ControlPaint.DrawBorder3D(g, imageRect, Border3DStyle.RaisedInner)
                ElseIf checked Then
                    ' Checked items with an icon show the check as a sunken frame round the
                    ' icon, not as a glyph.
                    ControlPaint.DrawBorder3D(g, imageRect, Border3DStyle.SunkenOuter)
                End If
                ' Images(i) gives a new copy each time.
                bitmap.Dispose()
            Else
                'If we have a check (and no image)...
                If checked Then
                    'Draw sunken border to indicate such.
                    ControlPaint.DrawBorder3D(g, imageRect, Border3DStyle.SunkenOuter)
                    'Create a bitmap and supply a graphics to it.
                    Dim bitmap As New Bitmap(16, 16)
                    Dim bitgraphic As Graphics = Graphics.FromImage(bitmap)
                    Dim graphicSize As Integer = 14
                    'Draw the menu checkmark
                    ControlPaint.DrawMenuGlyph(bitgraphic, New Rectangle(0, 0, graphicSize, graphicSize), MenuGlyph.Checkmark)
                    ' The glyph is drawn on a white background, so white is made transparent
                    ' before painting onto the item.
                    bitmap.MakeTransparent(Color.White)
                    'Then draw it.
                    g.DrawImage(bitmap, New Rectangle(Convert.ToInt32(imageRect.X + ((imageRect.Width - graphicSize) / 2)), Convert.ToInt32(imageRect.Y + ((imageRect.Height - graphicSize) / 2)), graphicSize, graphicSize))
                    bitgraphic.Dispose()
                    bitmap.Dispose()
                End If
            End If

            itemSize = g.MeasureString(mi.Text, menuFont).ToSize
            Dim menuText As RectangleF = RectangleF.FromLTRB(e.Bounds.Left, e.Bounds.Top, e.Bounds.Right, e.Bounds.Bottom)

            itemSize = _imageList.ImageSize
            ' Text starts past the icon cell: 16 wide image, padding 1 gives X = 22 from the item's
            ' left edge, and the width shrinks by 34 to leave room on the right.
            menuText.X += itemSize.Width + (_itemPadding * 2) + 4
            menuText.Width = menuText.Width - (itemSize.Width + (_itemPadding * 2) + 16)

            Dim txt As String = mi.Text
            Dim f As New StringFormat

            f.Alignment = StringAlignment.Near
            f.LineAlignment = StringAlignment.Center

            'If it's not disabled, paint it normally.
            If Not disabled Then
                Dim shortCutFont As New Font(New System.Windows.Forms.Control().Font, FontStyle.Underline)
                ' Show underlines the character after "&" in the item text.
                f.HotkeyPrefix = Drawing.Text.HotkeyPrefix.Show
                g.DrawString(txt, menuFont, textBrush, menuText, f)

                'Right-aligned ShortcutText
                f.HotkeyPrefix = Drawing.Text.HotkeyPrefix.None
                ' The shortcut uses the same rectangle as the text but Far alignment, so it
                ' sits at the right edge.
                f.Alignment = StringAlignment.Far
                f.LineAlignment = StringAlignment.Center
                g.DrawString(GetFriendlyShortcut(mi.Shortcut), menuFont, textBrush, menuText, f)
                shortCutFont.Dispose()
            Else
                'If the menu item is disabled, paint it so.
                f.HotkeyPrefix = Drawing.Text.HotkeyPrefix.Show
                ControlPaint.DrawStringDisabled(g, txt, menuFont, System.Drawing.SystemColors.ControlLightLight, menuText, f)

                ' Disabled text and shortcut use the same layout as enabled ones, only drawn
                ' embossed.
                f.Alignment = StringAlignment.Far
                f.LineAlignment = StringAlignment.Center
                ControlPaint.DrawStringDisabled(g, GetFriendlyShortcut(mi.Shortcut), menuFont, System.Drawing.SystemColors.ControlLightLight, menuText, f)
            End If
            f.Dispose()
        Catch ex As Exception
            ' Drawing errors are only written to the debug output; the item is left partly
            ' drawn.
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    Private Function GetFriendlyShortcut(ByVal shortcut As System.Windows.Forms.Shortcut) As String
        Dim keyValue As Keys
        keyValue = shortcut
        ' Shortcut values are Keys combinations, so the Keys converter renders them as
        ' readable key names.
        If shortcut = System.Windows.Forms.Shortcut.None Then
            Return ""
        Else
            Return TypeDescriptor.GetConverter(GetType(Keys)).ConvertToString(keyValue)
        End If
    End Function

    Public Property IconImageList() As System.Windows.Forms.ImageList
        Set(ByVal Value As System.Windows.Forms.ImageList)
            ' A Nothing list stops SetDrawSpecial from hooking items, and measuring or drawing
            ' with it is swallowed by their Catch blocks.
            _imageList = Value
        End Set
        Get
            Return _imageList
        End Get
    End Property

    ''' <summary>
    ''' Added on each side of the icon and item; no range check is made.
    ''' </summary>
    Public Property ItemPadding() As Integer
        Set(ByVal Value As Integer)
            _itemPadding = Value
        End Set
        Get
            Return _itemPadding
        End Get
    End Property

    'Font control initialization.
    Dim menuFont As Font = (New System.Windows.Forms.Control()).Font
End Class
