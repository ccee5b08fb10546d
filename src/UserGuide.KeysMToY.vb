' Click handlers for the keys m through y switch the guide from its text panel to its image
' canvas, then fill that canvas with pictures for the pressed key in the selected language. Each
' handler stores its key letter in buttonName, collapses StackPanelText, shows CanvasRamify and
' hides every secondary image slot before it loads any file. A branch on languageselected then
' sets img1 and, for some keys, extra slots named by row (1, 2) and side (L, R). Because every
' handler resets before it fills, a slot left visible by an earlier key never carries over into
' the next one.
Imports System.Windows
Imports System.Windows.Media.Imaging

Partial Public Class UserGuide
    Inherits System.Windows.Controls.UserControl

    ''' <summary>
    ''' Handles key m. It is the simplest two-image case: in Sinhala it shows img1 with img2 below
    ''' it, and in Tamil it shows img1 alone.
    ''' </summary>
    Private Sub Buttonm_Click(sender As Object, e As RoutedEventArgs) Handles Buttonm.Click
        ' The letter is assigned before anything else, so buttonName already names this key even
        ' when languageselected matches neither branch below.
        buttonName = "m"
        StackPanelText.Visibility = Windows.Visibility.Collapsed
        CanvasRamify.Visibility = Windows.Visibility.Visible
        ' Eight slots are collapsed here, and img1 is not among them. img1 stays visible and is
        ' only ever overwritten, so the other slots have to be hidden explicitly or a previous
        ' key's pictures would remain on screen.
        img1L.Visibility = Windows.Visibility.Collapsed
        img1R.Visibility = Windows.Visibility.Collapsed
        img2.Visibility = Windows.Visibility.Collapsed
        img2L.Visibility = Windows.Visibility.Collapsed
        img2R.Visibility = Windows.Visibility.Collapsed
        img2R2.Visibility = Windows.Visibility.Collapsed
        img3.Visibility = Windows.Visibility.Collapsed
        img3R.Visibility = Windows.Visibility.Collapsed
        ' The comparison is an exact, case-sensitive string match. If the value is neither
        ' "sinhala" nor "tamil", the canvas is still shown and every secondary slot is hidden, but
        ' img1 keeps whatever source the last key gave it.
        If languageselected = "sinhala" Then
            ' File names combine the key letter, s in this branch or t in the Tamil branch, a row
            ' number and an optional L or R side suffix. For example, ms1 is key m, Sinhala
            ' branch, row 1, and it goes into img1.
            Dim source As New BitmapImage(New Uri("Images/ms1.png", UriKind.RelativeOrAbsolute))
            Dim source1 As New BitmapImage(New Uri("Images/ms2.png", UriKind.RelativeOrAbsolute))
            img1.Source = source
            img2.Source = source1
            ' img2 has just been collapsed in the reset block, so giving it a source is not
            ' enough: it must be made visible again here to appear.
            img2.Visibility = Windows.Visibility.Visible
        ElseIf languageselected = "tamil" Then
            ' In Tamil this key uses only the row-1 picture. img2 therefore stays collapsed from
            ' the reset block.
            Dim source As New BitmapImage(New Uri("Images/mt1.png", UriKind.RelativeOrAbsolute))
            img1.Source = source
        End If
    End Sub
    ''' <summary>
    ''' Handles key n. This is the fullest layout in this file: in Sinhala, row 1 has a centre, left
    ''' and right image and row 2 has a centre, left and right image, while Tamil shows all of row 1
    ''' plus the row-2 centre.
    ''' </summary>
    Private Sub Buttonn_Click(sender As Object, e As RoutedEventArgs) Handles Buttonn.Click
        buttonName = "n"
        StackPanelText.Visibility = Windows.Visibility.Collapsed
        CanvasRamify.Visibility = Windows.Visibility.Visible
        img1L.Visibility = Windows.Visibility.Collapsed
        img1R.Visibility = Windows.Visibility.Collapsed
        img2.Visibility = Windows.Visibility.Collapsed
        img2L.Visibility = Windows.Visibility.Collapsed
        img2R.Visibility = Windows.Visibility.Collapsed
        img2R2.Visibility = Windows.Visibility.Collapsed
        img3.Visibility = Windows.Visibility.Collapsed
        img3R.Visibility = Windows.Visibility.Collapsed
        If languageselected = "sinhala" Then
            ' disableButtons is called only in the Sinhala branches that load side images (keys n,
            ' p, q, s, t and w), and it runs before any image is loaded.
            disableButtons()
            Dim source As New BitmapImage(New Uri("Images/ns1.png", UriKind.RelativeOrAbsolute))
            Dim source1 As New BitmapImage(New Uri("Images/ns1L.png", UriKind.RelativeOrAbsolute))
            Dim source2 As New BitmapImage(New Uri("Images/ns1R.png", UriKind.RelativeOrAbsolute))
            Dim source3 As New BitmapImage(New Uri("Images/ns2.png", UriKind.RelativeOrAbsolute))
            Dim source4 As New BitmapImage(New Uri("Images/ns2L.png", UriKind.RelativeOrAbsolute))
            Dim source5 As New BitmapImage(New Uri("Images/ns2R.png", UriKind.RelativeOrAbsolute))
            img1.Source = source
            img1L.Source = source1
            img1R.Source = source2
            img2.Source = source3
            ' img2L and img2R receive sources here, but this handler never makes them visible, so
            ' at the end of the click they are still collapsed from the reset block.
            img2L.Source = source4
            img2R.Source = source5
            ' Only the slots made visible here appear, because the reset above hid img1L, img1R
            ' and img2. The sources are all assigned first and the slots revealed after.
            img1L.Visibility = Windows.Visibility.Visible
            img1R.Visibility = Windows.Visibility.Visible
            img2.Visibility = Windows.Visibility.Visible
        ElseIf languageselected = "tamil" Then
            ' The Tamil branch fills three slots and leaves row 2 without side images. It also
            ' does not call disableButtons, unlike the Sinhala branch of this key.
            Dim source As New BitmapImage(New Uri("Images/nt1.png", UriKind.RelativeOrAbsolute))
            Dim source1 As New BitmapImage(New Uri("Images/nt1L.png", UriKind.RelativeOrAbsolute))
            Dim source2 As New BitmapImage(New Uri("Images/nt1R.png", UriKind.RelativeOrAbsolute))
            Dim source3 As New BitmapImage(New Uri("Images/nt2.png", UriKind.RelativeOrAbsolute))
            img1.Source = source
            img1L.Source = source1
            img1R.Source = source2
            img2.Source = source3
            img1L.Visibility = Windows.Visibility.Visible
            img1R.Visibility = Windows.Visibility.Visible
            img2.Visibility = Windows.Visibility.Visible
        End If
    End Sub
    ''' <summary>
    ''' Handles key o, which uses a single picture in both languages. As a trace, pressing n and
    ''' then o in Sinhala first leaves img1L, img1R and img2 visible; o's reset then hides them, so
    ''' only img1 remains, now showing os1.
    ''' </summary>
    Private Sub Buttono_Click(sender As Object, e As RoutedEventArgs) Handles Buttono.Click
        buttonName = "o"
        StackPanelText.Visibility = Windows.Visibility.Collapsed
        CanvasRamify.Visibility = Windows.Visibility.Visible
        ' This reset is what clears the side images left by a richer key such as n, because the
        ' branches below only replace img1.
        img1L.Visibility = Windows.Visibility.Collapsed
        img1R.Visibility = Windows.Visibility.Collapsed
        img2.Visibility = Windows.Visibility.Collapsed
        img2L.Visibility = Windows.Visibility.Collapsed
        img2R.Visibility = Windows.Visibility.Collapsed
        img2R2.Visibility = Windows.Visibility.Collapsed
        img3.Visibility = Windows.Visibility.Collapsed
        img3R.Visibility = Windows.Visibility.Collapsed
        If languageselected = "sinhala" Then
            Dim source As New BitmapImage(New Uri("Images/os1.png", UriKind.RelativeOrAbsolute))
            img1.Source = source
        ElseIf languageselected = "tamil" Then
            Dim source As New BitmapImage(New Uri("Images/ot1.png", UriKind.RelativeOrAbsolute))
            img1.Source = source
        End If
    End Sub
    ''' <summary>
    ''' Handles key p. In Sinhala its side images are left-only: img1R and img2R receive no source
    ''' and stay collapsed, while Tamil uses just img1.
    ''' </summary>
    Private Sub Buttonp_Click(sender As Object, e As RoutedEventArgs) Handles Buttonp.Click
        buttonName = "p"
        StackPanelText.Visibility = Windows.Visibility.Collapsed
        CanvasRamify.Visibility = Windows.Visibility.Visible
        img1L.Visibility = Windows.Visibility.Collapsed
        img1R.Visibility = Windows.Visibility.Collapsed
        img2.Visibility = Windows.Visibility.Collapsed
        img2L.Visibility = Windows.Visibility.Collapsed
        img2R.Visibility = Windows.Visibility.Collapsed
        img2R2.Visibility = Windows.Visibility.Collapsed
        img3.Visibility = Windows.Visibility.Collapsed
        img3R.Visibility = Windows.Visibility.Collapsed
        If languageselected = "sinhala" Then
            ' This is the same pre-load call used by every Sinhala branch that has side images.
            disableButtons()
            Dim source As New BitmapImage(New Uri("Images/ps1.png", UriKind.RelativeOrAbsolute))
            Dim source1 As New BitmapImage(New Uri("Images/ps1L.png", UriKind.RelativeOrAbsolute))
            Dim source2 As New BitmapImage(New Uri("Images/ps2.png", UriKind.RelativeOrAbsolute))
            Dim source3 As New BitmapImage(New Uri("Images/ps2L.png", UriKind.RelativeOrAbsolute))
            img1.Source = source
            img1L.Source = source1
            img2.Source = source2
            ' img2L is loaded here but is not made visible below, so it remains collapsed after
            ' the click.
            img2L.Source = source3
            ' Only the row-1 left image and the row-2 centre image are revealed. Row 1 therefore
            ' ends up with two visible pictures, img1 and img1L, and row 2 with one.
            img1L.Visibility = Windows.Visibility.Visible
            img2.Visibility = Windows.Visibility.Visible
        ElseIf languageselected = "tamil" Then
            ' The Tamil branch for p loads only the row-1 centre picture, so no side slot is
            ' shown.
            Dim source As New BitmapImage(New Uri("Images/pt1.png", UriKind.RelativeOrAbsolute))
            img1.Source = source
        End If
    End Sub
    ''' <summary>
    ''' Handles key q. In Sinhala it fills both row-1 sides and the row-2 centre plus left image,
    ''' but not img2R; in Tamil it shows img1 only.
    ''' </summary>
    Private Sub Buttonq_Click(sender As Object, e As RoutedEventArgs) Handles Buttonq.Click
        buttonName = "q"
        StackPanelText.Visibility = Windows.Visibility.Collapsed
        CanvasRamify.Visibility = Windows.Visibility.Visible
        img1L.Visibility = Windows.Visibility.Collapsed
        img1R.Visibility = Windows.Visibility.Collapsed
        img2.Visibility = Windows.Visibility.Collapsed
        img2L.Visibility = Windows.Visibility.Collapsed
        img2R.Visibility = Windows.Visibility.Collapsed
        img2R2.Visibility = Windows.Visibility.Collapsed
        img3.Visibility = Windows.Visibility.Collapsed
        img3R.Visibility = Windows.Visibility.Collapsed
        If languageselected = "sinhala" Then
            disableButtons()
            Dim source As New BitmapImage(New Uri("Images/qs1.png", UriKind.RelativeOrAbsolute))
            Dim source1 As New BitmapImage(New Uri("Images/qs1L.png", UriKind.RelativeOrAbsolute))
            Dim source2 As New BitmapImage(New Uri("Images/qs1R.png", UriKind.RelativeOrAbsolute))
            Dim source3 As New BitmapImage(New Uri("Images/qs2.png", UriKind.RelativeOrAbsolute))
            Dim source4 As New BitmapImage(New Uri("Images/qs2L.png", UriKind.RelativeOrAbsolute))
            img1.Source = source
            img1L.Source = source1
            img1R.Source = source2
            img2.Source = source3
            ' img2L gets a source, but only img1L, img1R and img2 are revealed below, so img2L
            ' stays collapsed.
            img2L.Source = source4

            img1L.Visibility = Windows.Visibility.Visible
            img1R.Visibility = Windows.Visibility.Visible
            img2.Visibility = Windows.Visibility.Visible

        ElseIf languageselected = "tamil" Then
            Dim source As New BitmapImage(New Uri("Images/qt1.png", UriKind.RelativeOrAbsolute))
            img1.Source = source
        End If
    End Sub
    ''' <summary>
    ''' Handles key r with one picture per language. This matches the pattern of o, u and x, none of
    ''' which calls disableButtons.
    ''' </summary>
    Private Sub Buttonr_Click(sender As Object, e As RoutedEventArgs) Handles Buttonr.Click
        buttonName = "r"
        StackPanelText.Visibility = Windows.Visibility.Collapsed
        CanvasRamify.Visibility = Windows.Visibility.Visible
        img1L.Visibility = Windows.Visibility.Collapsed
        img1R.Visibility = Windows.Visibility.Collapsed
        img2.Visibility = Windows.Visibility.Collapsed
        img2L.Visibility = Windows.Visibility.Collapsed
        img2R.Visibility = Windows.Visibility.Collapsed
        img2R2.Visibility = Windows.Visibility.Collapsed
        img3.Visibility = Windows.Visibility.Collapsed
        img3R.Visibility = Windows.Visibility.Collapsed
        If languageselected = "sinhala" Then
            ' Only img1 changes here. All other slots remain collapsed from the reset block,
            ' whichever language is selected.
            Dim source As New BitmapImage(New Uri("Images/rs1.png", UriKind.RelativeOrAbsolute))
            img1.Source = source
        ElseIf languageselected = "tamil" Then
            Dim source As New BitmapImage(New Uri("Images/rt1.png", UriKind.RelativeOrAbsolute))
            img1.Source = source
        End If
    End Sub
    ''' <summary>
    ''' Handles key s. It is the one key in this file whose Tamil branch also uses side images.
    ''' </summary>
    Private Sub Buttons_Click(sender As Object, e As RoutedEventArgs) Handles Buttons.Click
        buttonName = "s"
        StackPanelText.Visibility = Windows.Visibility.Collapsed
        CanvasRamify.Visibility = Windows.Visibility.Visible
        img1L.Visibility = Windows.Visibility.Collapsed
        img1R.Visibility = Windows.Visibility.Collapsed
        img2.Visibility = Windows.Visibility.Collapsed
        img2L.Visibility = Windows.Visibility.Collapsed
        img2R.Visibility = Windows.Visibility.Collapsed
        img2R2.Visibility = Windows.Visibility.Collapsed
        img3.Visibility = Windows.Visibility.Collapsed
        img3R.Visibility = Windows.Visibility.Collapsed


        If languageselected = "sinhala" Then
            ' The call happens before any sources are built, in the same order as in the other
            ' Sinhala branches with side images.
            disableButtons()
            Dim source As New BitmapImage(New Uri("Images/ss1.png", UriKind.RelativeOrAbsolute))
            Dim source1 As New BitmapImage(New Uri("Images/ss1L.png", UriKind.RelativeOrAbsolute))
            Dim source2 As New BitmapImage(New Uri("Images/ss1R.png", UriKind.RelativeOrAbsolute))
            Dim source3 As New BitmapImage(New Uri("Images/ss2.png", UriKind.RelativeOrAbsolute))
            Dim source4 As New BitmapImage(New Uri("Images/ss2L.png", UriKind.RelativeOrAbsolute))
            Dim source5 As New BitmapImage(New Uri("Images/ss2R.png", UriKind.RelativeOrAbsolute))
            img1.Source = source
            img1L.Source = source1
            img1R.Source = source2
            img2.Source = source3
            img2L.Source = source4
            ' As with key n, six sources are loaded, but only img1L, img1R and img2 are revealed,
            ' so img2L and img2R stay hidden.
            img2R.Source = source5

            img1L.Visibility = Windows.Visibility.Visible
            img1R.Visibility = Windows.Visibility.Visible
            img2.Visibility = Windows.Visibility.Visible
        ElseIf languageselected = "tamil" Then
            ' The Tamil branch fills row 1 completely (centre, left and right) and leaves img2
            ' collapsed. disableButtons is not called here, even though side images are shown.
            Dim source As New BitmapImage(New Uri("Images/st1.png", UriKind.RelativeOrAbsolute))
            Dim source1 As New BitmapImage(New Uri("Images/st1L.png", UriKind.RelativeOrAbsolute))
            Dim source2 As New BitmapImage(New Uri("Images/st1R.png", UriKind.RelativeOrAbsolute))
            img1.Source = source
            img1L.Source = source1
            img1R.Source = source2
            img1L.Visibility = Windows.Visibility.Visible
            img1R.Visibility = Windows.Visibility.Visible

        End If
    End Sub
    ''' <summary>
    ''' Handles key t. In Sinhala it uses left-only side images, like p, and in Tamil it uses img1
    ''' alone.
    ''' </summary>
    Private Sub Buttont_Click(sender As Object, e As RoutedEventArgs) Handles Buttont.Click
        buttonName = "t"
        StackPanelText.Visibility = Windows.Visibility.Collapsed
        CanvasRamify.Visibility = Windows.Visibility.Visible
        img1L.Visibility = Windows.Visibility.Collapsed
        img1R.Visibility = Windows.Visibility.Collapsed
        img2.Visibility = Windows.Visibility.Collapsed
        img2L.Visibility = Windows.Visibility.Collapsed
        img2R.Visibility = Windows.Visibility.Collapsed
        img2R2.Visibility = Windows.Visibility.Collapsed
        img3.Visibility = Windows.Visibility.Collapsed
        img3R.Visibility = Windows.Visibility.Collapsed
        If languageselected = "sinhala" Then
            disableButtons()
            Dim source As New BitmapImage(New Uri("Images/ts1.png", UriKind.RelativeOrAbsolute))
            Dim source1 As New BitmapImage(New Uri("Images/ts1L.png", UriKind.RelativeOrAbsolute))
            Dim source3 As New BitmapImage(New Uri("Images/ts2.png", UriKind.RelativeOrAbsolute))
            Dim source4 As New BitmapImage(New Uri("Images/ts2L.png", UriKind.RelativeOrAbsolute))
            ' The four sources go to img1, img1L, img2 and img2L. img1R and img2R receive nothing
            ' and remain collapsed from the reset block.
            img1.Source = source
            img1L.Source = source1
            img2.Source = source3
            img2L.Source = source4

            img1L.Visibility = Windows.Visibility.Visible
            ' img2L was loaded above but is not revealed, so row 2 shows only its centre picture
            ' after this click.
            img2.Visibility = Windows.Visibility.Visible
        ElseIf languageselected = "tamil" Then
            Dim source As New BitmapImage(New Uri("Images/tt1.png", UriKind.RelativeOrAbsolute))
            img1.Source = source
        End If
    End Sub
    ''' <summary>
    ''' Handles key u, a single-picture key in both languages. Only img1 is replaced and every other
    ''' slot stays collapsed.
    ''' </summary>
    Private Sub Buttonu_Click(sender As Object, e As RoutedEventArgs) Handles Buttonu.Click
        buttonName = "u"
        StackPanelText.Visibility = Windows.Visibility.Collapsed
        CanvasRamify.Visibility = Windows.Visibility.Visible
        img1L.Visibility = Windows.Visibility.Collapsed
        img1R.Visibility = Windows.Visibility.Collapsed
        img2.Visibility = Windows.Visibility.Collapsed
        img2L.Visibility = Windows.Visibility.Collapsed
        img2R.Visibility = Windows.Visibility.Collapsed
        img2R2.Visibility = Windows.Visibility.Collapsed
        img3.Visibility = Windows.Visibility.Collapsed
        img3R.Visibility = Windows.Visibility.Collapsed
        If languageselected = "sinhala" Then
            Dim source As New BitmapImage(New Uri("Images/us1.png", UriKind.RelativeOrAbsolute))
            img1.Source = source
        ElseIf languageselected = "tamil" Then
            Dim source As New BitmapImage(New Uri("Images/ut1.png", UriKind.RelativeOrAbsolute))
            img1.Source = source
        End If
    End Sub
    ''' <summary>
    ''' Handles key v. It follows the same two-row Sinhala layout as m and y, with img1 and img2 and
    ''' no side images or disableButtons call.
    ''' </summary>
    Private Sub Buttonv_Click(sender As Object, e As RoutedEventArgs) Handles Buttonv.Click
        buttonName = "v"
        StackPanelText.Visibility = Windows.Visibility.Collapsed
        CanvasRamify.Visibility = Windows.Visibility.Visible
        img1L.Visibility = Windows.Visibility.Collapsed
        img1R.Visibility = Windows.Visibility.Collapsed
        img2.Visibility = Windows.Visibility.Collapsed
        img2L.Visibility = Windows.Visibility.Collapsed
        img2R.Visibility = Windows.Visibility.Collapsed
        img2R2.Visibility = Windows.Visibility.Collapsed
        img3.Visibility = Windows.Visibility.Collapsed
        img3R.Visibility = Windows.Visibility.Collapsed
        If languageselected = "sinhala" Then
            Dim source As New BitmapImage(New Uri("Images/vs1.png", UriKind.RelativeOrAbsolute))
            Dim source1 As New BitmapImage(New Uri("Images/vs2.png", UriKind.RelativeOrAbsolute))
            img1.Source = source
            img2.Source = source1
            ' img2 must be re-shown after the reset block collapsed it a few lines earlier.
            img2.Visibility = Windows.Visibility.Visible
        ElseIf languageselected = "tamil" Then
            Dim source As New BitmapImage(New Uri("Images/vt1.png", UriKind.RelativeOrAbsolute))
            img1.Source = source
        End If
    End Sub
    ''' <summary>
    ''' Handles key w. Its layout matches q: in Sinhala it has both row-1 sides, a row-2 centre and
    ''' a loaded but hidden img2L; in Tamil it shows img1 only.
    ''' </summary>
    Private Sub Buttonw_Click(sender As Object, e As RoutedEventArgs) Handles Buttonw.Click
        buttonName = "w"
        StackPanelText.Visibility = Windows.Visibility.Collapsed
        CanvasRamify.Visibility = Windows.Visibility.Visible
        img1L.Visibility = Windows.Visibility.Collapsed
        img1R.Visibility = Windows.Visibility.Collapsed
        img2.Visibility = Windows.Visibility.Collapsed
        img2L.Visibility = Windows.Visibility.Collapsed
        img2R.Visibility = Windows.Visibility.Collapsed
        img2R2.Visibility = Windows.Visibility.Collapsed
        img3.Visibility = Windows.Visibility.Collapsed
        img3R.Visibility = Windows.Visibility.Collapsed
        If languageselected = "sinhala" Then
            disableButtons()
            Dim source As New BitmapImage(New Uri("Images/ws1.png", UriKind.RelativeOrAbsolute))
            Dim source1 As New BitmapImage(New Uri("Images/ws1L.png", UriKind.RelativeOrAbsolute))
            Dim source2 As New BitmapImage(New Uri("Images/ws1R.png", UriKind.RelativeOrAbsolute))
            Dim source3 As New BitmapImage(New Uri("Images/ws2.png", UriKind.RelativeOrAbsolute))
            Dim source4 As New BitmapImage(New Uri("Images/ws2L.png", UriKind.RelativeOrAbsolute))
            img1.Source = source
            img1L.Source = source1
            img1R.Source = source2
            img2.Source = source3
            img2L.Source = source4

            ' Only these three slots are revealed, so the visible set after the click is img1,
            ' img1L, img1R and img2.
            img1L.Visibility = Windows.Visibility.Visible
            img1R.Visibility = Windows.Visibility.Visible
            img2.Visibility = Windows.Visibility.Visible
        ElseIf languageselected = "tamil" Then
            Dim source As New BitmapImage(New Uri("Images/wt1.png", UriKind.RelativeOrAbsolute))
            img1.Source = source
        End If
    End Sub
    ''' <summary>
    ''' Handles key x, a single-picture key like o, r and u. img1 is replaced with the language's
    ''' row-1 file.
    ''' </summary>
    Private Sub Buttonx_Click(sender As Object, e As RoutedEventArgs) Handles Buttonx.Click
        buttonName = "x"
        StackPanelText.Visibility = Windows.Visibility.Collapsed
        CanvasRamify.Visibility = Windows.Visibility.Visible
        img1L.Visibility = Windows.Visibility.Collapsed
        img1R.Visibility = Windows.Visibility.Collapsed
        img2.Visibility = Windows.Visibility.Collapsed
        img2L.Visibility = Windows.Visibility.Collapsed
        img2R.Visibility = Windows.Visibility.Collapsed
        img2R2.Visibility = Windows.Visibility.Collapsed
        img3.Visibility = Windows.Visibility.Collapsed
        img3R.Visibility = Windows.Visibility.Collapsed
        If languageselected = "sinhala" Then
            Dim source As New BitmapImage(New Uri("Images/xs1.png", UriKind.RelativeOrAbsolute))
            img1.Source = source
        ElseIf languageselected = "tamil" Then
            Dim source As New BitmapImage(New Uri("Images/xt1.png", UriKind.RelativeOrAbsolute))
            img1.Source = source
        End If
    End Sub
    ''' <summary>
    ''' Handles key y, which is laid out like m and v. It is the last key in this group.
    ''' </summary>
    Private Sub Buttony_Click(sender As Object, e As RoutedEventArgs) Handles Buttony.Click
        buttonName = "y"
        StackPanelText.Visibility = Windows.Visibility.Collapsed
        ' img2R2, img3 and img3R are collapsed by every handler in this group, but none of these
        ' handlers ever gives them a source or reveals them.
        CanvasRamify.Visibility = Windows.Visibility.Visible
        img1L.Visibility = Windows.Visibility.Collapsed
        img1R.Visibility = Windows.Visibility.Collapsed
        img2.Visibility = Windows.Visibility.Collapsed
        img2L.Visibility = Windows.Visibility.Collapsed
        img2R.Visibility = Windows.Visibility.Collapsed
        img2R2.Visibility = Windows.Visibility.Collapsed
        img3.Visibility = Windows.Visibility.Collapsed
        img3R.Visibility = Windows.Visibility.Collapsed
        If languageselected = "sinhala" Then
            Dim source As New BitmapImage(New Uri("Images/ys1.png", UriKind.RelativeOrAbsolute))
            Dim source1 As New BitmapImage(New Uri("Images/ys2.png", UriKind.RelativeOrAbsolute))
            img1.Source = source
            img2.Source = source1
            ' As in m and v, revealing img2 is the only visibility change after the reset, so the
            ' Sinhala result is two stacked pictures.
            img2.Visibility = Windows.Visibility.Visible
        ElseIf languageselected = "tamil" Then
            ' The Tamil branch loads only the row-1 picture, so img2 stays collapsed for this key.
            Dim source As New BitmapImage(New Uri("Images/yt1.png", UriKind.RelativeOrAbsolute))
            img1.Source = source
        End If
    End Sub

End Class
