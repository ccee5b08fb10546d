Partial Public Class UserGuide
    Inherits Global.System.Windows.Controls.UserControl
    Implements Global.System.Windows.Markup.IComponentConnector
    
    #Region "Fields"
    
    #End Region
    
    #Region "Methods"
    
    #End Region
End Class
