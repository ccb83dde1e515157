Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports Xunit

Public Class MenuIconProviderTests
    <Fact>
    Public Sub ExtendsOnlyMenuItemsBelowTheMenuBar()
        ' CanExtend is reached through the IExtenderProvider interface, the way a component host
        ' would call it.
        Dim provider As IExtenderProvider = New MenuIconProvider.MenuIconProvider
        Dim top As New MenuItem("File"), child As New MenuItem("Open")
        top.MenuItems.Add(child)
        ' Building the MainMenu makes top a menu-bar item and leaves child one level below it.
        ' Only the child may be extended, and a non-menu control such as a Button never.
        Dim bar As New MainMenu(New MenuItem() {top})
        Assert.True(provider.CanExtend(child))
        Assert.False(provider.CanExtend(top))
        Assert.False(provider.CanExtend(New Button))
    End Sub

    ''' <summary>
    ''' Measures item 0 with a Graphics from a throwaway 10x10 bitmap. Callers read only the integer
    ''' ItemWidth and ItemHeight, so disposing the Graphics before returning does not affect them.
    ''' </summary>
    Private Function measure(ByVal provider As MenuIconProvider.MenuIconProvider, ByVal item As MenuItem) As MeasureItemEventArgs
        Using bmp As New Bitmap(10, 10), g As Graphics = Graphics.FromImage(bmp)
            Dim e As New MeasureItemEventArgs(g, 0)
            provider.menuMeasure(item, e)
            Return e
        End Using
    End Function

    <Fact>
    Public Sub MeasuredSizeOfItemsShortcutsAndSeparators()
        Dim provider As New MenuIconProvider.MenuIconProvider
        provider.IconImageList.ImageSize = New Size(16, 16)
        Dim plain As MeasureItemEventArgs = measure(provider, New MenuItem("Open"))
        Dim textWidth As Single
        Using bmp As New Bitmap(10, 10), g As Graphics = Graphics.FromImage(bmp)
            textWidth = g.MeasureString("Open", New Control().Font).Width
        End Using
        ' The expected width is the 16-pixel icon cell, the text, another 16 and 2, rounded by
        ' Convert.ToInt32. A text width of 28.5 gives 62.5, which rounds to even, 62.
        Assert.Equal(Convert.ToInt32(16 + textWidth + 16 + 2), plain.ItemWidth)
        Assert.True(plain.ItemHeight >= 16 + 2 + 2)

        Dim withKey As MeasureItemEventArgs = measure(provider, New MenuItem("Open", Nothing, Shortcut.CtrlO))
        Assert.True(withKey.ItemWidth > plain.ItemWidth)

        ' The text "-" makes a separator, which is measured as a fixed 4 by 4.
        Dim separator As MeasureItemEventArgs = measure(provider, New MenuItem("-"))
        Assert.Equal(4, separator.ItemWidth)
        Assert.Equal(4, separator.ItemHeight)
    End Sub

    ''' <summary>The rightmost column that the item's drawing inks, past the icon cell.</summary>
    Private Function inkRight(ByVal strText As String, ByVal state As DrawItemState) As Integer
        ' Draws one item into a 200x24 bitmap and takes the top-right pixel as the background. It
        ' scans columns from 199 down to 30, so the left icon cell is ignored; 0 means nothing was
        ' inked past it.
        Dim provider As New MenuIconProvider.MenuIconProvider
        Using bmp As New Bitmap(200, 24), g As Graphics = Graphics.FromImage(bmp)
            provider.menuDraw(New MenuItem(strText), New DrawItemEventArgs(g, New Control().Font, New Rectangle(0, 0, 200, 24), 0, state))
            Dim back As Color = bmp.GetPixel(199, 0)
            For x As Integer = 199 To 30 Step -1
                For y As Integer = 0 To 23
                    If bmp.GetPixel(x, y) <> back Then Return x
                Next
            Next
        End Using
        Return 0
    End Function

    <Fact>
    Public Sub AmpersandMarksTheHotkeyOfEnabledAndDisabledItems()
        ' "&Save" must ink exactly as far right as "Save" in both the enabled and disabled states,
        ' so the ampersand is never drawn as a character.
        Assert.Equal(inkRight("Save", DrawItemState.None), inkRight("&Save", DrawItemState.None))
        Assert.Equal(inkRight("Save", DrawItemState.Disabled), inkRight("&Save", DrawItemState.Disabled))
    End Sub
End Class
