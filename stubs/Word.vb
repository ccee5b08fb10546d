' Stand-in for Word's object model, not its code: a template holds macro names, and running a
' macro of a loaded template records that it ran.

Namespace Microsoft.Office.Interop.Word
    Public Class Application
        ''' <summary>Open documents.</summary>
        Public ReadOnly Property Documents As New List(Of Document)
        ''' <summary>Loaded templates, whose macros Run can find.</summary>
        Public ReadOnly Property Templates As New List(Of Template)
        ''' <summary>The macros that Run ran, in order.</summary>
        Public ReadOnly Property MacrosRun As New List(Of String)

        Public Function Run(ByVal MacroName As String) As Object
            If Not Templates.Any(Function(t) t.Macros.Contains(MacroName)) Then
                Throw New System.Runtime.InteropServices.COMException("Unable to run the specified macro: " & MacroName)
            End If
            MacrosRun.Add(MacroName)
            Return Nothing
        End Function
    End Class

    Public Class Document
    End Class

    Public Class Template
        Public ReadOnly Property Macros As List(Of String)

        Public Sub New(ByVal macros As IEnumerable(Of String))
            Me.Macros = macros.ToList()
        End Sub
    End Class
End Namespace
