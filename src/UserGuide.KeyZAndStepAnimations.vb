' Shows the "z" letter's guide images and reveals further step images through a set of animation
' Completed handlers that slide each step with a half-second TranslateTransform animation.
' Buttonz_Click records the letter in buttonName, swaps the text panel for the canvas and hides
' the step images. For sinhala it also disables every letter button and loads three images; for
' tamil it loads one. Each handler acts only for sinhala, shows its images, starts its slide, and
' calls enableButtons when buttonName names a letter listed there.
Imports System.Windows
Imports System.Windows.Media
Imports System.Windows.Media.Animation
Imports System.Windows.Media.Imaging
Partial Public Class UserGuide
    Inherits System.Windows.Controls.UserControl


    Private Sub Buttonz_Click(sender As Object, e As RoutedEventArgs) Handles Buttonz.Click

        ' The Completed handlers read buttonName, and only the one listing "z"
        ' (DoubleAnimationD2_Completed) turns the buttons back on.
        buttonName = "z"

        StackPanelText.Visibility = Windows.Visibility.Collapsed
        CanvasRamify.Visibility = Windows.Visibility.Visible

        ' Every step image except img1 is hidden, so none stays on screen from an earlier letter's
        ' sequence.
        img1L.Visibility = Windows.Visibility.Collapsed
        img1R.Visibility = Windows.Visibility.Collapsed
        img2.Visibility = Windows.Visibility.Collapsed
        img2L.Visibility = Windows.Visibility.Collapsed
        img2R.Visibility = Windows.Visibility.Collapsed
        img2R2.Visibility = Windows.Visibility.Collapsed
        img3.Visibility = Windows.Visibility.Collapsed
        img3R.Visibility = Windows.Visibility.Collapsed


        If languageselected = "sinhala" Then
            ' The buttons stay disabled until a handler whose list holds the current buttonName
            ' calls enableButtons, so no letter can be clicked while the sequence runs.
            disableButtons()
            Dim _bitmap1 As New BitmapImage(New Uri("Images/zs1.png", UriKind.RelativeOrAbsolute))
            Dim _bitmap2 As New BitmapImage(New Uri("Images/zs2.png", UriKind.RelativeOrAbsolute))
            Dim _bitmap3 As New BitmapImage(New Uri("Images/zs3.png", UriKind.RelativeOrAbsolute))
            img1.Source = _bitmap1
            img2.Source = _bitmap2
            img3.Source = _bitmap3
            ' img2 is shown at once, while the step images start hidden and are revealed only by
            ' the Completed handlers.
            img2.Visibility = Windows.Visibility.Visible
        ElseIf languageselected = "tamil" Then
            ' The tamil path leaves the buttons enabled and sets no source for img2 or img3, so
            ' only img1 changes.
            Dim _bitmap1 As New BitmapImage(New Uri("Images/zt1.png", UriKind.RelativeOrAbsolute))
            img1.Source = _bitmap1
        End If

    End Sub

    Private Sub DoubleAnimationL_Completed(sender As Object, e As EventArgs)

        ' For any other language the handler does nothing, which is consistent because only the
        ' sinhala path disabled the buttons.
        If languageselected = "sinhala" Then
            img1L.Visibility = Windows.Visibility.Visible
            img2L.Visibility = Windows.Visibility.Visible
            ' Moves Y from 0 to 238 in 0.5 s; Compose lets any Y animation already running on the
            ' transform hand off into this one instead of being cut off.
            Dim dblA As New DoubleAnimation(0, 238, New Duration(TimeSpan.FromSeconds(0.5)))
            TranslateLeftDown.BeginAnimation(TranslateTransform.YProperty, dblA, HandoffBehavior.Compose)

            ' For these eight letters the sequence ends at this left step; for other letters,
            ' another handler re-enables the buttons.
            If buttonName = "b" Or buttonName = "c" Or buttonName = "d" Or buttonName = "j" Or buttonName = "p" Or buttonName = "q" Or buttonName = "t" Or buttonName = "w" Then
                enableButtons()
            End If
        End If
    End Sub
    Private Sub DoubleAnimationR_Completed(sender As Object, e As EventArgs)
        If languageselected = "sinhala" Then
            img1R.Visibility = Windows.Visibility.Visible
            img2R.Visibility = Windows.Visibility.Visible
            Dim dblA As New DoubleAnimation(0, 238, New Duration(TimeSpan.FromSeconds(0.5)))
            TranslateRightDown.BeginAnimation(TranslateTransform.YProperty, dblA, HandoffBehavior.Compose)

            ' Only "n" and "s" end at the right step.
            If buttonName = "n" Or buttonName = "s" Then
                enableButtons()
            End If
        End If
    End Sub
    Private Sub DoubleAnimationD_Completed(sender As Object, e As EventArgs)
        If languageselected = "sinhala" Then
            img2.Visibility = Windows.Visibility.Visible
            img2R2.Visibility = Windows.Visibility.Visible
            ' Moves X from 175 to 350; SnapshotAndReplace freezes any running X animation at its
            ' current value and replaces it.
            Dim dblA As New DoubleAnimation(175, 350, New Duration(TimeSpan.FromSeconds(0.5)))
            TranslateDownRight.BeginAnimation(TranslateTransform.XProperty, dblA, HandoffBehavior.SnapshotAndReplace)

            If buttonName = "g" Then
                enableButtons()
            End If
        End If
    End Sub
    Private Sub DoubleAnimationD2_Completed(sender As Object, e As EventArgs)
        If languageselected = "sinhala" Then
            img3.Visibility = Windows.Visibility.Visible
            ' Moves Y from 238 to 476, picking up where the 0 to 238 slide ends and doubling the
            ' offset.
            Dim dblA As New DoubleAnimation(238, 476, New Duration(TimeSpan.FromSeconds(0.5)))
            TranslateDownDown.BeginAnimation(TranslateTransform.YProperty, dblA, HandoffBehavior.SnapshotAndReplace)

            ' "z" ends at this step, so the buttons disabled in Buttonz_Click come back here.
            If buttonName = "z" Then
                enableButtons()
            End If
        End If
    End Sub
    Private Sub DoubleAnimationDD_Completed(sender As Object, e As EventArgs)
        If languageselected = "sinhala" Then
            img3R.Visibility = Windows.Visibility.Visible
            Dim dblA As New DoubleAnimation(238, 476, New Duration(TimeSpan.FromSeconds(0.5)))
            TranslateDownRightDown.BeginAnimation(TranslateTransform.YProperty, dblA, HandoffBehavior.SnapshotAndReplace)

            ' "k" ends after this second downward slide.
            If buttonName = "k" Then
                enableButtons()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Re-enables all 26 letter buttons, a through z, reversing disableButtons.
    ''' </summary>
    Private Sub enableButtons()
        Buttona.IsEnabled = True
        Buttonb.IsEnabled = True
        Buttonc.IsEnabled = True
        Buttond.IsEnabled = True
        Buttone.IsEnabled = True
        Buttonf.IsEnabled = True
        Buttong.IsEnabled = True
        Buttonh.IsEnabled = True
        Buttoni.IsEnabled = True
        Buttonj.IsEnabled = True
        Buttonk.IsEnabled = True
        Buttonl.IsEnabled = True
        Buttonm.IsEnabled = True
        Buttonn.IsEnabled = True
        Buttono.IsEnabled = True
        Buttonp.IsEnabled = True
        Buttonq.IsEnabled = True
        Buttonr.IsEnabled = True
        Buttons.IsEnabled = True
        Buttont.IsEnabled = True
        Buttonu.IsEnabled = True
        Buttonv.IsEnabled = True
        Buttonw.IsEnabled = True
        Buttonx.IsEnabled = True
        Buttony.IsEnabled = True
        Buttonz.IsEnabled = True
    End Sub
    ''' <summary>
    ''' Disables the same 26 buttons that enableButtons turns back on.
    ''' </summary>
    Private Sub disableButtons()
        Buttona.IsEnabled = False
        Buttonb.IsEnabled = False
        Buttonc.IsEnabled = False
        Buttond.IsEnabled = False
        Buttone.IsEnabled = False
        Buttonf.IsEnabled = False
        Buttong.IsEnabled = False
        Buttonh.IsEnabled = False
        Buttoni.IsEnabled = False
        Buttonj.IsEnabled = False
        Buttonk.IsEnabled = False
        Buttonl.IsEnabled = False
        Buttonm.IsEnabled = False
        Buttonn.IsEnabled = False
        Buttono.IsEnabled = False
        Buttonp.IsEnabled = False
        Buttonq.IsEnabled = False
        Buttonr.IsEnabled = False
        Buttons.IsEnabled = False
        Buttont.IsEnabled = False
        Buttonu.IsEnabled = False
        Buttonv.IsEnabled = False
        Buttonw.IsEnabled = False
        Buttonx.IsEnabled = False
        Buttony.IsEnabled = False
        Buttonz.IsEnabled = False
    End Sub


End Class
