Partial Public Class UserGuide
    Inherits System.Windows.Controls.UserControl

End Class
