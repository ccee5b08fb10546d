' Code-behind for a WPF user control that shows a help page with two views, a keyboard preview and
' a troubleshooting notes panel, plus link handlers that open external pages. The public trouble
' flag is read once the control has loaded, to choose which view opens first, so a caller must set
' it before then. After that, four button handlers switch views by toggling the same panels, the
' image set and the three shared text blocks. Three of them relabel the 26 letter keys as English,
' Sinhala or Tamil, and each also calls a font-size helper. Every handler writes all of the state
' it needs, so the view shown depends only on the last button clicked.
<System.CodeDom.Compiler.GeneratedCode("PresentationBuildTasks", "4.0.0.0")>
Partial Public Class UserGuide
    Inherits System.Windows.Controls.UserControl

    ''' <summary>
    ''' Names the script of the current key labels. It is reset to "sinhala" on every Loaded and set
    ''' again by the Sinhala and Tamil handlers, but the English handler does not change it.
    ''' </summary>
    Dim languageselected As String
    ''' <summary>
    ''' The opening view depends on this flag: False opens the keyboard panel and True opens the
    ''' troubleshooting panel. Its value matters only up to the Loaded event, because later clicks
    ''' never read it.
    ''' </summary>
    Public trouble As Boolean
    Public buttonName As Char

    ''' <summary>
    ''' InitializeComponent builds the XAML tree and fills in the named elements, such as the
    ''' panels, text blocks and key buttons. It must run before any handler below touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' WPF can raise Loaded more than once, for example when the control is removed from the visual
    ''' tree and added back. Each time, the language field goes back to "sinhala" and the view is
    ''' chosen again from trouble, replacing whatever view a button click had set.
    ''' </summary>
    Private Sub UserGuide_Loaded(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs) Handles Me.Loaded

        languageselected = "sinhala"

        ' The Ramify canvas is hidden in both branches, so it appears only after the Sinhala or
        ' Tamil button is clicked.
        If trouble = False Then
            StackPanelKeyboard.Visibility = System.Windows.Visibility.Visible
            StackPanelTrouble.Visibility = System.Windows.Visibility.Hidden
            CanvasRamify.Visibility = System.Windows.Visibility.Hidden
        Else
            StackPanelKeyboard.Visibility = System.Windows.Visibility.Hidden
            StackPanelTrouble.Visibility = System.Windows.Visibility.Visible
            CanvasRamify.Visibility = System.Windows.Visibility.Hidden
        End If

    End Sub

    ''' <summary>
    ''' Shows the troubleshooting panel and puts its notes into Text1 to Text3. The keyboard
    ''' handlers write these same three text blocks, so whichever handler ran last decides what they
    ''' say.
    ''' </summary>
    Private Sub ButtonGuide_Click(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs) Handles ButtonGuide.Click

        StackPanelKeyboard.Visibility = System.Windows.Visibility.Hidden
        StackPanelTrouble.Visibility = System.Windows.Visibility.Visible
        CanvasRamify.Visibility = System.Windows.Visibility.Hidden

        Text1.Text = "Siyabas Unicode kit from ICTA - Sri Lanka, Iskoola Pota Sinhala font and Arial Unicode MS font must be available on your computer."
        Text2.Text = "The Chocolate prevents getting focus on the document. Only one user profile can access Liyana Mahaththaya Add-In effectively."
        Text3.Text = "No auto-updates are provided. Uninstall both 'Liyana Mahaththaya Word' and 'fenrimex' to remove or reinstall Liyana Mahaththaya."
    End Sub

    ''' <summary>
    ''' English view: it shows the text panel and hides the Ramify canvas, which is the reverse of
    ''' the Sinhala and Tamil views. Unlike the Tamil handler, it does not set img1's visibility, so
    ''' img1 stays as it was.
    ''' </summary>
    Private Sub ButtonOne_Click(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs) Handles ButtonOne.Click

        StackPanelKeyboard.Visibility = System.Windows.Visibility.Visible
        StackPanelTrouble.Visibility = System.Windows.Visibility.Hidden

        StackPanelText.Visibility = System.Windows.Visibility.Visible
        CanvasRamify.Visibility = System.Windows.Visibility.Hidden

        Text1.Text = "Type seamlessly in Sinhala, Tamil, and English with a simplified phonetic keyboard and an adaptive numeric keypad."
        Text2.Text = "Punctuation marks and symbols are typed with the usual keys, without any switching. SHIFT key is not used for Sinhala and Tamil."
        Text3.Text = "Press ESC to close the Chocolate for editing the document. Easy typing with Liyana Mahaththaya and great editing with Word!"

        ' All three keyboard handlers put the same picture back into img1 and hide the same eight
        ' other images. Switching modes therefore always starts from one image state, whatever was
        ' shown before.
        img1.Source = New System.Windows.Media.Imaging.BitmapImage(New Uri("Images/eng.png", UriKind.RelativeOrAbsolute))

        ' If you add an image to the keyboard view, hide it in all three keyboard handlers, or it
        ' will carry over from one mode to the next.
        img1L.Visibility = System.Windows.Visibility.Hidden
        img1R.Visibility = System.Windows.Visibility.Hidden
        img2.Visibility = System.Windows.Visibility.Hidden
        img2L.Visibility = System.Windows.Visibility.Hidden
        img2R.Visibility = System.Windows.Visibility.Hidden
        img2R2.Visibility = System.Windows.Visibility.Hidden
        img3.Visibility = System.Windows.Visibility.Hidden
        img3R.Visibility = System.Windows.Visibility.Hidden

        ' The Latin labels use ButtonFontSizeBack, while the Sinhala and Tamil labels use
        ' ButtonFontSize. A new mode should call whichever helper matches its script.
        ButtonFontSizeBack()

        'Set the Labeling of Buttons
        Buttona.Content = "A"
        ' The 26 buttons keep their letter names in every mode and only their Content changes. For
        ' example, Buttonk shows "K" in English, "ක" in Sinhala and "க" in Tamil.
        Buttonb.Content = "B"
        Buttonc.Content = "C"
        Buttond.Content = "D"
        Buttone.Content = "E"
        Buttonf.Content = "F"
        Buttong.Content = "G"
        Buttonh.Content = "H"
        Buttoni.Content = "I"
        Buttonj.Content = "J"
        Buttonk.Content = "K"
        Buttonl.Content = "L"
        Buttonm.Content = "M"
        Buttonn.Content = "N"
        Buttono.Content = "O"
        Buttonp.Content = "P"
        Buttonq.Content = "Q"
        Buttonr.Content = "R"
        Buttons.Content = "S"
        Buttont.Content = "T"
        Buttonu.Content = "U"
        Buttonv.Content = "V"
        Buttonw.Content = "W"
        Buttonx.Content = "X"
        Buttony.Content = "Y"
        Buttonz.Content = "Z"

    End Sub

    ''' <summary>
    ''' Sinhala view: it hides the text panel, shows the Ramify canvas and leaves img1's visibility
    ''' unchanged.
    ''' </summary>
    Private Sub ButtonTwo_Click(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs) Handles ButtonTwo.Click

        StackPanelKeyboard.Visibility = System.Windows.Visibility.Visible
        StackPanelTrouble.Visibility = System.Windows.Visibility.Hidden

        StackPanelText.Visibility = System.Windows.Visibility.Hidden
        CanvasRamify.Visibility = System.Windows.Visibility.Visible

        Text1.Text = "Type seamlessly in Sinhala, Tamil, and English with a simplified phonetic keyboard and an adaptive numeric keypad."
        Text2.Text = "Punctuation marks and symbols are typed with the usual keys, without any switching. SHIFT key is not used for Sinhala and Tamil."
        Text3.Text = "Press ESC to close the Chocolate for editing the document. Easy typing with Liyana Mahaththaya and great editing with Word!"

        img1.Source = New System.Windows.Media.Imaging.BitmapImage(New Uri("Images/eng.png", UriKind.RelativeOrAbsolute))

        img1L.Visibility = System.Windows.Visibility.Hidden
        img1R.Visibility = System.Windows.Visibility.Hidden
        img2.Visibility = System.Windows.Visibility.Hidden
        img2L.Visibility = System.Windows.Visibility.Hidden
        img2R.Visibility = System.Windows.Visibility.Hidden
        img2R2.Visibility = System.Windows.Visibility.Hidden
        img3.Visibility = System.Windows.Visibility.Hidden
        img3R.Visibility = System.Windows.Visibility.Hidden


        ButtonFontSize()

        ' The Loaded handler writes the same value, so after this click the field reads "sinhala"
        ' either way.
        languageselected = "sinhala"

        'Set the Labeling of Buttons
        Buttona.Content = "අ"
        Buttonb.Content = "බ"
        Buttonc.Content = "ච"
        Buttond.Content = "ඩ"
        Buttone.Content = "එ"
        Buttonf.Content = "ෆ"
        Buttong.Content = "ග"
        Buttonh.Content = "හ"
        Buttoni.Content = "ඉ"
        Buttonj.Content = "ජ"
        Buttonk.Content = "ක"
        Buttonl.Content = "ල"
        Buttonm.Content = "ම"
        Buttonn.Content = "න"
        Buttono.Content = "ඔ"
        Buttonp.Content = "ප"
        Buttonq.Content = "ද"
        Buttonr.Content = "ර"
        Buttons.Content = "ස"
        Buttont.Content = "ට"
        Buttonu.Content = "උ"
        Buttonv.Content = "ව"
        Buttonw.Content = "ත"
        Buttonx.Content = "ඍ"
        Buttony.Content = "ය"
        Buttonz.Content = "ා"

    End Sub

    ''' <summary>
    ''' Tamil view: it uses the same panel layout as the Sinhala view, and it also makes img1
    ''' visible on purpose.
    ''' </summary>
    Private Sub ButtonThree_Click(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs) Handles ButtonThree.Click

        StackPanelKeyboard.Visibility = System.Windows.Visibility.Visible
        StackPanelTrouble.Visibility = System.Windows.Visibility.Hidden

        StackPanelText.Visibility = System.Windows.Visibility.Hidden
        CanvasRamify.Visibility = System.Windows.Visibility.Visible

        Text1.Text = "Type seamlessly in Sinhala, Tamil, and English with a simplified phonetic keyboard and an adaptive numeric keypad."
        Text2.Text = "Punctuation marks and symbols are typed with the usual keys, without any switching. SHIFT key is not used for Sinhala and Tamil."
        Text3.Text = "Press ESC to close the Chocolate for editing the document. Easy typing with Liyana Mahaththaya and great editing with Word!"

        img1.Source = New System.Windows.Media.Imaging.BitmapImage(New Uri("Images/eng.png", UriKind.RelativeOrAbsolute))

        img1.Visibility = System.Windows.Visibility.Visible
        img1L.Visibility = System.Windows.Visibility.Hidden
        img1R.Visibility = System.Windows.Visibility.Hidden
        img2.Visibility = System.Windows.Visibility.Hidden
        img2L.Visibility = System.Windows.Visibility.Hidden
        img2R.Visibility = System.Windows.Visibility.Hidden
        img2R2.Visibility = System.Windows.Visibility.Hidden
        img3.Visibility = System.Windows.Visibility.Hidden
        img3R.Visibility = System.Windows.Visibility.Hidden

        ButtonFontSize()

        languageselected = "tamil"

        'Set the Labeling of Buttons
        Buttona.Content = "அ"
        ' Some Tamil labels repeat: B and P share a label, and so do C and S, D and T, G and K,
        ' and Q and W. A lookup from label back to button will not be unique in this mode.
        Buttonb.Content = "ப"
        Buttonc.Content = "ச"
        Buttond.Content = "ட"
        Buttone.Content = "எ"
        Buttonf.Content = "ஃ"
        Buttong.Content = "க"
        Buttonh.Content = "ஹ"
        Buttoni.Content = "இ"
        Buttonj.Content = "ஜ"
        Buttonk.Content = "க"
        Buttonl.Content = "ல"
        Buttonm.Content = "ம"
        Buttonn.Content = "ன"
        Buttono.Content = "ஒ"
        Buttonp.Content = "ப"
        Buttonq.Content = "த"
        Buttonr.Content = "ர"
        Buttons.Content = "ச"
        Buttont.Content = "ட"
        Buttonu.Content = "உ"
        Buttonv.Content = "வ"
        Buttonw.Content = "த"
        Buttonx.Content = "ற"
        Buttony.Content = "ய"
        Buttonz.Content = "ா"


    End Sub

    ''' <summary>
    ''' Gives the hyperlink's absolute URI to Process.Start, so the shell's default handler opens
    ''' it. Handled is set only after Process.Start succeeds. Any exception is caught and reported
    ''' in a message box, so a failed launch never leaves this handler.
    ''' </summary>
    Private Sub Company_RequestNavigate(ByVal sender As System.Object, ByVal e As System.Windows.Navigation.RequestNavigateEventArgs)
        Try
            System.Diagnostics.Process.Start(New ProcessStartInfo(e.Uri.AbsoluteUri))
            e.Handled = True
        Catch
            System.Windows.MessageBox.Show("Could not open the default Web browser!")
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same launch, Handled and catch-all pattern as Company_RequestNavigate. Only the
    ''' hyperlink it serves differs.
    ''' </summary>
    Private Sub Ralvalix_RequestNavigate(ByVal sender As System.Object, ByVal e As System.Windows.Navigation.RequestNavigateEventArgs)
        Try
            System.Diagnostics.Process.Start(New ProcessStartInfo(e.Uri.AbsoluteUri))
            e.Handled = True
        Catch
            System.Windows.MessageBox.Show("Could not open the default Web browser!")
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern again. On any exception, Handled stays False and the user sees the browser
    ''' message.
    ''' </summary>
    Private Sub Siyabas_RequestNavigate(ByVal sender As System.Object, ByVal e As System.Windows.Navigation.RequestNavigateEventArgs)
        Try
            System.Diagnostics.Process.Start(New ProcessStartInfo(e.Uri.AbsoluteUri))
            e.Handled = True
        Catch
            System.Windows.MessageBox.Show("Could not open the default Web browser!")
        End Try

    End Sub

    ''' <summary>
    ''' Starts its URI in the same way. Its failure message names the e-mail client rather than the
    ''' browser, so it suits a link that the shell sends to a mail program.
    ''' </summary>
    Private Sub Emailer_RequestNavigate(ByVal sender As System.Object, ByVal e As System.Windows.Navigation.RequestNavigateEventArgs)
        Try
            System.Diagnostics.Process.Start(New ProcessStartInfo(e.Uri.AbsoluteUri))
            e.Handled = True
        Catch
            System.Windows.MessageBox.Show("Could not open the default E-mail client!")
        End Try
    End Sub

End Class
