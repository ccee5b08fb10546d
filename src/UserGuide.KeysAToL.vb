' Handles clicks on the letter keys a through l in the UserGuide control. It also provides two
' helpers that set the font size of all twenty-six letter buttons at once. Each click handler
' follows the same sequence: it records the letter in buttonName, swaps the text panel for the
' CanvasRamify canvas, hides every secondary image slot, and then loads pictures for the current
' languageselected value. Image paths are the letter, then s for the sinhala branch or t for the
' tamil branch, then the slot suffix, so Buttonk in sinhala puts Images/ks2R.png into img2R. In
' every branch a slot's source is assigned before the slot is made visible, and img1 is left out
' of the reset. For some letters the sinhala branch also calls disableButtons before loading
' anything.
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Media.Imaging
Imports System


Partial Public Class UserGuide
    Inherits UserControl

    ''' <summary>
    ''' Sets all 26 letter buttons, a through z, to font size 22. ButtonFontSizeBack below sets the
    ''' same buttons to 16. A new letter button must be added to both methods, or it will keep
    ''' whichever size it already had.
    ''' </summary>
    Private Sub ButtonFontSize()
        Buttona.FontSize = 22
        Buttonb.FontSize = 22
        Buttonc.FontSize = 22
        Buttond.FontSize = 22
        Buttone.FontSize = 22
        Buttonf.FontSize = 22
        Buttong.FontSize = 22
        Buttonh.FontSize = 22
        Buttoni.FontSize = 22
        Buttonj.FontSize = 22
        Buttonk.FontSize = 22
        Buttonl.FontSize = 22
        Buttonm.FontSize = 22
        Buttonn.FontSize = 22
        Buttono.FontSize = 22
        Buttonp.FontSize = 22
        Buttonq.FontSize = 22
        Buttonr.FontSize = 22
        Buttons.FontSize = 22
        Buttont.FontSize = 22
        Buttonu.FontSize = 22
        Buttonv.FontSize = 22
        Buttonw.FontSize = 22
        Buttonx.FontSize = 22
        Buttony.FontSize = 22
        Buttonz.FontSize = 22
    End Sub

    ''' <summary>
    ''' Counterpart of ButtonFontSize with 16 instead of 22. Keep the two button lists identical so
    ''' that calling either method leaves every letter button at the same size.
    ''' </summary>
    Private Sub ButtonFontSizeBack()
        Buttona.FontSize = 16
        Buttonb.FontSize = 16
        Buttonc.FontSize = 16
        Buttond.FontSize = 16
        Buttone.FontSize = 16
        Buttonf.FontSize = 16
        Buttong.FontSize = 16
        Buttonh.FontSize = 16
        Buttoni.FontSize = 16
        Buttonj.FontSize = 16
        Buttonk.FontSize = 16
        Buttonl.FontSize = 16
        Buttonm.FontSize = 16
        Buttonn.FontSize = 16
        Buttono.FontSize = 16
        Buttonp.FontSize = 16
        Buttonq.FontSize = 16
        Buttonr.FontSize = 16
        Buttons.FontSize = 16
        Buttont.FontSize = 16
        Buttonu.FontSize = 16
        Buttonv.FontSize = 16
        Buttonw.FontSize = 16
        Buttonx.FontSize = 16
        Buttony.FontSize = 16
        Buttonz.FontSize = 16

    End Sub

    ''' <summary>
    ''' Letter a has a single picture per language. After the reset, only img1 gets a new source and
    ''' every secondary slot stays hidden.
    ''' </summary>
    Private Sub Buttona_Click(sender As Object, e As RoutedEventArgs) Handles Buttona.Click
        ' Stores the clicked key as a Char in the class-level field, so the selection outlives
        ' this handler. Every handler in this file writes its own letter here first.
        buttonName = "a"c
        ' Switches from the text panel to the image canvas. The same pair of assignments opens
        ' every handler in this file.
        StackPanelText.Visibility = Windows.Visibility.Hidden
        CanvasRamify.Visibility = Windows.Visibility.Visible
        ' Hides all secondary slots so pictures from the previously chosen letter cannot stay on
        ' the canvas. img1 is not in this list because each language branch below gives it a new
        ' source instead.
        img1L.Visibility = Windows.Visibility.Hidden
        img1R.Visibility = Windows.Visibility.Hidden
        img2.Visibility = Windows.Visibility.Hidden
        img2L.Visibility = Windows.Visibility.Hidden
        img2R.Visibility = Windows.Visibility.Hidden
        img2R2.Visibility = Windows.Visibility.Hidden
        img3.Visibility = Windows.Visibility.Hidden
        img3R.Visibility = Windows.Visibility.Hidden
        ' Only the two literal values are handled. For any other languageselected value the
        ' handler ends with all secondary slots hidden and img1 still showing whatever source it
        ' had before the click.
        If languageselected = "sinhala" Then
            ' Path pattern: letter a, s for sinhala, slot 1, giving Images/as1.png. The tamil
            ' branch swaps s for t.
            Dim img1Url As BitmapImage = New BitmapImage(New Uri("Images/as1.png", UriKind.RelativeOrAbsolute))
            img1.Source = img1Url
        ElseIf languageselected = "tamil" Then
            Dim img1Url As BitmapImage = New BitmapImage(New Uri("Images/at1.png", UriKind.RelativeOrAbsolute))
            img1.Source = img1Url
        End If
    End Sub

    ''' <summary>
    ''' Sinhala b uses the main picture plus left, right and second-row slots. Tamil b uses the main
    ''' picture only.
    ''' </summary>
    Private Sub Buttonb_Click(sender As Object, e As RoutedEventArgs) Handles Buttonb.Click
        buttonName = "b"c
        StackPanelText.Visibility = Windows.Visibility.Hidden
        CanvasRamify.Visibility = Windows.Visibility.Visible
        img1L.Visibility = Windows.Visibility.Hidden
        img1R.Visibility = Windows.Visibility.Hidden
        img2.Visibility = Windows.Visibility.Hidden
        img2L.Visibility = Windows.Visibility.Hidden
        img2R.Visibility = Windows.Visibility.Hidden
        img2R2.Visibility = Windows.Visibility.Hidden
        img3.Visibility = Windows.Visibility.Hidden
        img3R.Visibility = Windows.Visibility.Hidden
        If languageselected = "sinhala" Then

            ' disableButtons is called in the sinhala branch of only b, c, d, g and k among these
            ' handlers. It runs before any image is loaded.
            disableButtons()

            ' Five pictures are loaded, but only img1L, img1R and img2 are made visible below.
            ' img2L gets its bs2L.png source yet is still hidden when this handler returns.
            Dim img1Url As BitmapImage = New BitmapImage(New Uri("Images/bs1.png", UriKind.RelativeOrAbsolute))
            Dim img1LUrl As BitmapImage = New BitmapImage(New Uri("Images/bs1L.png", UriKind.RelativeOrAbsolute))
            Dim img1RUrl As BitmapImage = New BitmapImage(New Uri("Images/bs1R.png", UriKind.RelativeOrAbsolute))
            Dim img2Url As BitmapImage = New BitmapImage(New Uri("Images/bs2.png", UriKind.RelativeOrAbsolute))
            Dim img2LUrl As BitmapImage = New BitmapImage(New Uri("Images/bs2L.png", UriKind.RelativeOrAbsolute))

            img1.Source = img1Url
            img1L.Source = img1LUrl
            img1R.Source = img1RUrl
            img2.Source = img2Url
            img2L.Source = img2LUrl

            ' Visibility is switched on after the sources are assigned, so each slot first appears
            ' with the b picture rather than one left from the previous letter.
            img1L.Visibility = Windows.Visibility.Visible
            img1R.Visibility = Windows.Visibility.Visible
            img2.Visibility = Windows.Visibility.Visible

        ElseIf languageselected = "tamil" Then
            ' Tamil b needs only the main picture, so every secondary slot stays hidden from the
            ' reset.
            Dim img1Url As BitmapImage = New BitmapImage(New Uri("Images/bt1.png", UriKind.RelativeOrAbsolute))

            img1.Source = img1Url

        End If
    End Sub

    ''' <summary>
    ''' Like Buttonb but with no right-hand slot in sinhala. img1R is hidden by the reset and never
    ''' given a c picture.
    ''' </summary>
    Private Sub Buttonc_Click(sender As Object, e As RoutedEventArgs) Handles Buttonc.Click
        buttonName = "c"c
        StackPanelText.Visibility = Windows.Visibility.Hidden
        CanvasRamify.Visibility = Windows.Visibility.Visible
        img1L.Visibility = Windows.Visibility.Hidden
        img1R.Visibility = Windows.Visibility.Hidden
        img2.Visibility = Windows.Visibility.Hidden
        img2L.Visibility = Windows.Visibility.Hidden
        img2R.Visibility = Windows.Visibility.Hidden
        img2R2.Visibility = Windows.Visibility.Hidden
        img3.Visibility = Windows.Visibility.Hidden
        img3R.Visibility = Windows.Visibility.Hidden
        If languageselected = "sinhala" Then

            disableButtons()

            Dim img1Url As BitmapImage = New BitmapImage(New Uri("Images/cs1.png", UriKind.RelativeOrAbsolute))
            Dim img1LUrl As BitmapImage = New BitmapImage(New Uri("Images/cs1L.png", UriKind.RelativeOrAbsolute))
            Dim img2Url As BitmapImage = New BitmapImage(New Uri("Images/cs2.png", UriKind.RelativeOrAbsolute))
            Dim img2LUrl As BitmapImage = New BitmapImage(New Uri("Images/cs2L.png", UriKind.RelativeOrAbsolute))

            img1.Source = img1Url
            img1L.Source = img1LUrl

            img2.Source = img2Url
            img2L.Source = img2LUrl


            ' img2L receives cs2L.png but stays hidden, as in Buttonb.
            img1L.Visibility = Windows.Visibility.Visible
            img2.Visibility = Windows.Visibility.Visible

        ElseIf languageselected = "tamil" Then
            ' Tamil c, like tamil b, uses only img1.
            Dim img1Url As BitmapImage = New BitmapImage(New Uri("Images/ct1.png", UriKind.RelativeOrAbsolute))

            img1.Source = img1Url

        End If
    End Sub

    ''' <summary>
    ''' Same slot layout as Buttonb in both languages; only the file letter changes from b to d.
    ''' </summary>
    Private Sub Buttond_Click(sender As Object, e As RoutedEventArgs) Handles Buttond.Click
        buttonName = "d"c
        StackPanelText.Visibility = Windows.Visibility.Hidden
        CanvasRamify.Visibility = Windows.Visibility.Visible
        img1L.Visibility = Windows.Visibility.Hidden
        img1R.Visibility = Windows.Visibility.Hidden
        img2.Visibility = Windows.Visibility.Hidden
        img2L.Visibility = Windows.Visibility.Hidden
        img2R.Visibility = Windows.Visibility.Hidden
        img2R2.Visibility = Windows.Visibility.Hidden
        img3.Visibility = Windows.Visibility.Hidden
        img3R.Visibility = Windows.Visibility.Hidden
        If languageselected = "sinhala" Then

            disableButtons()

            ' Loads the five d pictures; img1L, img1R and img2 are shown, while img2L keeps
            ' ds2L.png hidden.
            Dim img1Url As BitmapImage = New BitmapImage(New Uri("Images/ds1.png", UriKind.RelativeOrAbsolute))
            Dim img1LUrl As BitmapImage = New BitmapImage(New Uri("Images/ds1L.png", UriKind.RelativeOrAbsolute))
            Dim img1RUrl As BitmapImage = New BitmapImage(New Uri("Images/ds1R.png", UriKind.RelativeOrAbsolute))
            Dim img2Url As BitmapImage = New BitmapImage(New Uri("Images/ds2.png", UriKind.RelativeOrAbsolute))
            Dim img2LUrl As BitmapImage = New BitmapImage(New Uri("Images/ds2L.png", UriKind.RelativeOrAbsolute))

            img1.Source = img1Url
            img1L.Source = img1LUrl
            img1R.Source = img1RUrl
            img2.Source = img2Url
            img2L.Source = img2LUrl

            img1L.Visibility = Windows.Visibility.Visible
            img1R.Visibility = Windows.Visibility.Visible
            img2.Visibility = Windows.Visibility.Visible

        ElseIf languageselected = "tamil" Then
            Dim img1Url As BitmapImage = New BitmapImage(New Uri("Images/dt1.png", UriKind.RelativeOrAbsolute))

            img1.Source = img1Url

        End If
    End Sub

    ''' <summary>
    ''' Like Buttona: one picture per language placed in img1, and no disableButtons call.
    ''' </summary>
    Private Sub Buttone_Click(sender As Object, e As RoutedEventArgs) Handles Buttone.Click
        buttonName = "e"c
        StackPanelText.Visibility = Windows.Visibility.Hidden
        CanvasRamify.Visibility = Windows.Visibility.Visible
        img1L.Visibility = Windows.Visibility.Hidden
        img1R.Visibility = Windows.Visibility.Hidden
        img2.Visibility = Windows.Visibility.Hidden
        img2L.Visibility = Windows.Visibility.Hidden
        img2R.Visibility = Windows.Visibility.Hidden
        img2R2.Visibility = Windows.Visibility.Hidden
        img3.Visibility = Windows.Visibility.Hidden
        img3R.Visibility = Windows.Visibility.Hidden
        If languageselected = "sinhala" Then
            ' Sinhala e loads only es1.png, so the secondary slots hidden above stay hidden.
            Dim img1Url As BitmapImage = New BitmapImage(New Uri("Images/es1.png", UriKind.RelativeOrAbsolute))

            img1.Source = img1Url


        ElseIf languageselected = "tamil" Then
            Dim img1Url As BitmapImage = New BitmapImage(New Uri("Images/et1.png", UriKind.RelativeOrAbsolute))

            img1.Source = img1Url

        End If
    End Sub

    ''' <summary>
    ''' Sinhala f shows img1 and img2 and no side slots. Tamil f shows img1 alone.
    ''' </summary>
    Private Sub Buttonf_Click(sender As Object, e As RoutedEventArgs) Handles Buttonf.Click
        buttonName = "f"c
        StackPanelText.Visibility = Windows.Visibility.Hidden
        CanvasRamify.Visibility = Windows.Visibility.Visible
        img1L.Visibility = Windows.Visibility.Hidden
        img1R.Visibility = Windows.Visibility.Hidden
        img2.Visibility = Windows.Visibility.Hidden
        img2L.Visibility = Windows.Visibility.Hidden
        img2R.Visibility = Windows.Visibility.Hidden
        img2R2.Visibility = Windows.Visibility.Hidden
        img3.Visibility = Windows.Visibility.Hidden
        img3R.Visibility = Windows.Visibility.Hidden
        If languageselected = "sinhala" Then
            Dim img1Url As BitmapImage = New BitmapImage(New Uri("Images/fs1.png", UriKind.RelativeOrAbsolute))
            Dim img2Url As BitmapImage = New BitmapImage(New Uri("Images/fs2.png", UriKind.RelativeOrAbsolute))
            img1.Source = img1Url
            img2.Source = img2Url
            ' The only handler in this file that sets img1.Visibility. This matters when img1 was
            ' hidden at the time of the click, since the reset at the top never touches img1.
            img1.Visibility = Windows.Visibility.Visible
            img2.Visibility = Windows.Visibility.Visible
        ElseIf languageselected = "tamil" Then
            Dim img1Url As BitmapImage = New BitmapImage(New Uri("Images/ft1.png", UriKind.RelativeOrAbsolute))

            img1.Source = img1Url

        End If
    End Sub

    ''' <summary>
    ''' Sinhala g loads six pictures, including img2R2. Apart from the reset, this is the only place
    ''' in this file that uses that slot.
    ''' </summary>
    Private Sub Buttong_Click(sender As Object, e As RoutedEventArgs) Handles Buttong.Click
        buttonName = "g"c
        StackPanelText.Visibility = Windows.Visibility.Hidden
        CanvasRamify.Visibility = Windows.Visibility.Visible
        img1L.Visibility = Windows.Visibility.Hidden
        img1R.Visibility = Windows.Visibility.Hidden
        img2.Visibility = Windows.Visibility.Hidden
        img2L.Visibility = Windows.Visibility.Hidden
        img2R.Visibility = Windows.Visibility.Hidden
        img2R2.Visibility = Windows.Visibility.Hidden
        img3.Visibility = Windows.Visibility.Hidden
        img3R.Visibility = Windows.Visibility.Hidden
        If languageselected = "sinhala" Then

            ' As with b, c, d and k, the sinhala branch calls disableButtons before building its
            ' images.
            disableButtons()

            Dim img1Url As BitmapImage = New BitmapImage(New Uri("Images/gs1.png", UriKind.RelativeOrAbsolute))
            Dim img1LUrl As BitmapImage = New BitmapImage(New Uri("Images/gs1L.png", UriKind.RelativeOrAbsolute))
            Dim img1RUrl As BitmapImage = New BitmapImage(New Uri("Images/gs1R.png", UriKind.RelativeOrAbsolute))
            Dim img2Url As BitmapImage = New BitmapImage(New Uri("Images/gs2.png", UriKind.RelativeOrAbsolute))
            Dim img2LUrl As BitmapImage = New BitmapImage(New Uri("Images/gs2L.png", UriKind.RelativeOrAbsolute))
            Dim img2R2Url As BitmapImage = New BitmapImage(New Uri("Images/gs2R2.png", UriKind.RelativeOrAbsolute))
            img1.Source = img1Url
            img1L.Source = img1LUrl
            img1R.Source = img1RUrl
            img2.Source = img2Url
            img2L.Source = img2LUrl
            img2R2.Source = img2R2Url

            ' Only img1L, img1R and img2 are revealed. img2L and img2R2 keep their g sources but
            ' remain hidden.
            img1L.Visibility = Windows.Visibility.Visible
            img1R.Visibility = Windows.Visibility.Visible
            img2.Visibility = Windows.Visibility.Visible

        ElseIf languageselected = "tamil" Then
            ' Tamil g is the first tamil branch in this file to use a secondary slot: gt1R.png
            ' goes into img1R, which is then shown.
            Dim img1Url As BitmapImage = New BitmapImage(New Uri("Images/gt1.png", UriKind.RelativeOrAbsolute))
            Dim img1RUrl As BitmapImage = New BitmapImage(New Uri("Images/gt1R.png", UriKind.RelativeOrAbsolute))
            img1.Source = img1Url
            img1R.Source = img1RUrl

            img1R.Visibility = Windows.Visibility.Visible
        End If
    End Sub

    ''' <summary>
    ''' Sinhala h adds a second-row picture in img2 under the main one, with no side slots. Tamil h
    ''' uses img1 alone.
    ''' </summary>
    Private Sub Buttonh_Click(sender As Object, e As RoutedEventArgs) Handles Buttonh.Click
        buttonName = "h"c
        StackPanelText.Visibility = Windows.Visibility.Hidden
        CanvasRamify.Visibility = Windows.Visibility.Visible
        img1L.Visibility = Windows.Visibility.Hidden
        img1R.Visibility = Windows.Visibility.Hidden
        img2.Visibility = Windows.Visibility.Hidden
        img2L.Visibility = Windows.Visibility.Hidden
        img2R.Visibility = Windows.Visibility.Hidden
        img2R2.Visibility = Windows.Visibility.Hidden
        img3.Visibility = Windows.Visibility.Hidden
        img3R.Visibility = Windows.Visibility.Hidden
        If languageselected = "sinhala" Then
            Dim img1Url As BitmapImage = New BitmapImage(New Uri("Images/hs1.png", UriKind.RelativeOrAbsolute))
            Dim img2Url As BitmapImage = New BitmapImage(New Uri("Images/hs2.png", UriKind.RelativeOrAbsolute))
            img1.Source = img1Url
            img2.Source = img2Url

            ' Only img2 is revealed. img1 already keeps whatever visibility it had, since no
            ' handler here hides it.
            img2.Visibility = Windows.Visibility.Visible
        ElseIf languageselected = "tamil" Then
            Dim img1Url As BitmapImage = New BitmapImage(New Uri("Images/ht1.png", UriKind.RelativeOrAbsolute))

            img1.Source = img1Url

        End If
    End Sub

    ''' <summary>
    ''' Like Buttona and Buttone: a single picture per language in img1.
    ''' </summary>
    Private Sub Buttoni_Click(sender As Object, e As RoutedEventArgs) Handles Buttoni.Click
        buttonName = "i"c
        StackPanelText.Visibility = Windows.Visibility.Hidden
        CanvasRamify.Visibility = Windows.Visibility.Visible
        img1L.Visibility = Windows.Visibility.Hidden
        img1R.Visibility = Windows.Visibility.Hidden
        img2.Visibility = Windows.Visibility.Hidden
        img2L.Visibility = Windows.Visibility.Hidden
        img2R.Visibility = Windows.Visibility.Hidden
        img2R2.Visibility = Windows.Visibility.Hidden
        img3.Visibility = Windows.Visibility.Hidden
        img3R.Visibility = Windows.Visibility.Hidden
        If languageselected = "sinhala" Then
            ' Path follows the same pattern, i + s + 1 giving Images/is1.png.
            Dim img1Url As BitmapImage = New BitmapImage(New Uri("Images/is1.png", UriKind.RelativeOrAbsolute))

            img1.Source = img1Url

        ElseIf languageselected = "tamil" Then
            Dim img1Url As BitmapImage = New BitmapImage(New Uri("Images/it1.png", UriKind.RelativeOrAbsolute))

            img1.Source = img1Url

        End If
    End Sub

    ''' <summary>
    ''' Sinhala j shows img1L, img1R and img2 like Buttonb, but without a disableButtons call and
    ''' without an img2L picture.
    ''' </summary>
    Private Sub Buttonj_Click(sender As Object, e As RoutedEventArgs) Handles Buttonj.Click
        buttonName = "j"c
        StackPanelText.Visibility = Windows.Visibility.Hidden
        CanvasRamify.Visibility = Windows.Visibility.Visible
        img1L.Visibility = Windows.Visibility.Hidden
        img1R.Visibility = Windows.Visibility.Hidden
        img2.Visibility = Windows.Visibility.Hidden
        img2L.Visibility = Windows.Visibility.Hidden
        img2R.Visibility = Windows.Visibility.Hidden
        img2R2.Visibility = Windows.Visibility.Hidden
        img3.Visibility = Windows.Visibility.Hidden
        img3R.Visibility = Windows.Visibility.Hidden
        If languageselected = "sinhala" Then
            ' Four j pictures are loaded and all three secondary ones are made visible below, so
            ' no slot is left holding a hidden source.
            Dim img1Url As BitmapImage = New BitmapImage(New Uri("Images/js1.png", UriKind.RelativeOrAbsolute))
            Dim img1LUrl As BitmapImage = New BitmapImage(New Uri("Images/js1L.png", UriKind.RelativeOrAbsolute))
            Dim img1RUrl As BitmapImage = New BitmapImage(New Uri("Images/js1R.png", UriKind.RelativeOrAbsolute))
            Dim img2Url As BitmapImage = New BitmapImage(New Uri("Images/js2.png", UriKind.RelativeOrAbsolute))
            img1.Source = img1Url
            img1L.Source = img1LUrl
            img1R.Source = img1RUrl
            img2.Source = img2Url

            img1L.Visibility = Windows.Visibility.Visible
            img1R.Visibility = Windows.Visibility.Visible
            img2.Visibility = Windows.Visibility.Visible
        ElseIf languageselected = "tamil" Then
            ' Tamil j uses only img1.
            Dim img1Url As BitmapImage = New BitmapImage(New Uri("Images/jt1.png", UriKind.RelativeOrAbsolute))

            img1.Source = img1Url

        End If
    End Sub

    ''' <summary>
    ''' Sinhala k is the largest set in this file, with seven pictures. img2L, img2R and img3R
    ''' receive sources, but only img1L, img1R and img2 are made visible.
    ''' </summary>
    Private Sub Buttonk_Click(sender As Object, e As RoutedEventArgs) Handles Buttonk.Click
        buttonName = "k"c
        StackPanelText.Visibility = Windows.Visibility.Hidden
        CanvasRamify.Visibility = Windows.Visibility.Visible
        img1L.Visibility = Windows.Visibility.Hidden
        img1R.Visibility = Windows.Visibility.Hidden
        img2.Visibility = Windows.Visibility.Hidden
        img2L.Visibility = Windows.Visibility.Hidden
        img2R.Visibility = Windows.Visibility.Hidden
        img2R2.Visibility = Windows.Visibility.Hidden
        img3.Visibility = Windows.Visibility.Hidden
        img3R.Visibility = Windows.Visibility.Hidden
        If languageselected = "sinhala" Then

            disableButtons()

            Dim img1Url As BitmapImage = New BitmapImage(New Uri("Images/ks1.png", UriKind.RelativeOrAbsolute))
            Dim img1LUrl As BitmapImage = New BitmapImage(New Uri("Images/ks1L.png", UriKind.RelativeOrAbsolute))
            Dim img1RUrl As BitmapImage = New BitmapImage(New Uri("Images/ks1R.png", UriKind.RelativeOrAbsolute))
            Dim img2Url As BitmapImage = New BitmapImage(New Uri("Images/ks2.png", UriKind.RelativeOrAbsolute))
            Dim img2LUrl As BitmapImage = New BitmapImage(New Uri("Images/ks2L.png", UriKind.RelativeOrAbsolute))
            Dim img2RUrl As BitmapImage = New BitmapImage(New Uri("Images/ks2R.png", UriKind.RelativeOrAbsolute))
            ' ks3R.png is the only picture in this file loaded into img3R. img3 itself is never
            ' given a source here, only hidden by the reset.
            Dim img3RUrl As BitmapImage = New BitmapImage(New Uri("Images/ks3R.png", UriKind.RelativeOrAbsolute))

            img1.Source = img1Url
            img1L.Source = img1LUrl
            img1R.Source = img1RUrl
            img2.Source = img2Url
            img2L.Source = img2LUrl
            img2R.Source = img2RUrl
            img3R.Source = img3RUrl
            ' The visible set matches Buttonb's, so the extra k pictures in img2L, img2R and img3R
            ' stay hidden after this handler.
            img1L.Visibility = Windows.Visibility.Visible
            img1R.Visibility = Windows.Visibility.Visible
            img2.Visibility = Windows.Visibility.Visible

        ElseIf languageselected = "tamil" Then
            ' Tamil k uses the same two-slot layout as tamil g: the main picture plus img1R, which
            ' is then shown.
            Dim img1Url As BitmapImage = New BitmapImage(New Uri("Images/kt1.png", UriKind.RelativeOrAbsolute))
            Dim img1RUrl As BitmapImage = New BitmapImage(New Uri("Images/kt1R.png", UriKind.RelativeOrAbsolute))
            img1.Source = img1Url
            img1R.Source = img1RUrl
            img1R.Visibility = Windows.Visibility.Visible
        End If
    End Sub

    ''' <summary>
    ''' Sinhala l uses the same slots as Buttonc (img1, img1L, img2, img2L) but does not call
    ''' disableButtons. Tamil l is the only tamil branch here that shows both img1L and img1R.
    ''' </summary>
    Private Sub Buttonl_Click(sender As Object, e As RoutedEventArgs) Handles Buttonl.Click
        buttonName = "l"c
        StackPanelText.Visibility = Windows.Visibility.Hidden
        CanvasRamify.Visibility = Windows.Visibility.Visible
        img1L.Visibility = Windows.Visibility.Hidden
        img1R.Visibility = Windows.Visibility.Hidden
        img2.Visibility = Windows.Visibility.Hidden
        img2L.Visibility = Windows.Visibility.Hidden
        img2R.Visibility = Windows.Visibility.Hidden
        img2R2.Visibility = Windows.Visibility.Hidden
        img3.Visibility = Windows.Visibility.Hidden
        img3R.Visibility = Windows.Visibility.Hidden
        If languageselected = "sinhala" Then
            Dim img1Url As BitmapImage = New BitmapImage(New Uri("Images/ls1.png", UriKind.RelativeOrAbsolute))
            Dim img1LUrl As BitmapImage = New BitmapImage(New Uri("Images/ls1L.png", UriKind.RelativeOrAbsolute))
            Dim img2Url As BitmapImage = New BitmapImage(New Uri("Images/ls2.png", UriKind.RelativeOrAbsolute))
            Dim img2LUrl As BitmapImage = New BitmapImage(New Uri("Images/ls2L.png", UriKind.RelativeOrAbsolute))
            img1.Source = img1Url
            img1L.Source = img1LUrl
            img2.Source = img2Url
            img2L.Source = img2LUrl
            ' img2L holds ls2L.png but, as in Buttonc, is not made visible.
            img1L.Visibility = Windows.Visibility.Visible
            img2.Visibility = Windows.Visibility.Visible
        ElseIf languageselected = "tamil" Then
            Dim img1Url As BitmapImage = New BitmapImage(New Uri("Images/lt1.png", UriKind.RelativeOrAbsolute))
            Dim img1LUrl As BitmapImage = New BitmapImage(New Uri("Images/lt1L.png", UriKind.RelativeOrAbsolute))
            Dim img1RUrl As BitmapImage = New BitmapImage(New Uri("Images/lt1R.png", UriKind.RelativeOrAbsolute))
            img1.Source = img1Url
            img1L.Source = img1LUrl
            img1R.Source = img1RUrl
            ' Both side slots are shown for tamil l, after their lt1L.png and lt1R.png sources
            ' were assigned above.
            img1L.Visibility = Windows.Visibility.Visible
            img1R.Visibility = Windows.Visibility.Visible
        End If
    End Sub

End Class
