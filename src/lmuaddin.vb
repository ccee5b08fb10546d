''' <summary>
''' The add-in's entry class. Word creates it with its ApplicationFactory and its Application; it
''' sets both Globals and hands Word the add-in's ribbon.
''' </summary>
Public Class lmuaddin
    Friend ReadOnly Application As Microsoft.Office.Interop.Word.Application

    Public Sub New(ByVal factory As Microsoft.Office.Tools.Word.ApplicationFactory, ByVal application As Microsoft.Office.Interop.Word.Application)
        Me.Application = application
        Globals.Factory = factory
        Globals.lmuaddin = Me
    End Sub

    Public Function CreateRibbon() As Microsoft.Office.Tools.Ribbon.RibbonBase
        Return New Ribbon1()
    End Function
End Class
