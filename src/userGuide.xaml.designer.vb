Partial Public Class UserGuide
    Inherits Global.System.Windows.Controls.UserControl
    Implements Global.System.Windows.Markup.IComponentConnector
    
    #Region "Fields"
    
    Friend WithEvents Emailer2 As Global.System.Windows.Documents.Hyperlink
    
    Friend WithEvents Company As Global.System.Windows.Documents.Hyperlink
    
    Private _contentLoaded As Boolean
    
    #End Region
    
    #Region "Methods"
    
    '''<summary>
    '''InitializeComponent
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub InitializeComponent() Implements Global.System.Windows.Markup.IComponentConnector.InitializeComponent
        If _contentLoaded Then
            Return
        End If
        _contentLoaded = true
        Dim resourceLocater As System.Uri = New System.Uri("/fenrimex;component/userguide.xaml", System.UriKind.Relative)
        
        System.Windows.Application.LoadComponent(Me, resourceLocater)
        
    End Sub
    
    #End Region
End Class
