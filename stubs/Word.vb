' Stand-in for Word's object model, not its code: a template holds macro names, and running a
' macro of a loaded template records that it ran. As in Word, reading ActiveDocument with no
' document open throws.

Namespace Microsoft.Office.Interop.Word
    Public Class Application
        ''' <summary>Open documents, the last opened being the active one.</summary>
        Public ReadOnly Property Documents As New List(Of Document)
        ''' <summary>Loaded templates, whose macros Run can find.</summary>
        Public ReadOnly Property Templates As New List(Of Template)
        ''' <summary>The macros that Run ran, in order.</summary>
        Public ReadOnly Property MacrosRun As New List(Of String)

        Public ReadOnly Property ActiveDocument As Document
            Get
                If Documents.Count = 0 Then Throw New System.Runtime.InteropServices.COMException("This command is not available because no document is open.")
                Return Documents.Last()
            End Get
        End Property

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
