''' <summary>
''' Holds shared, app-wide references to the add-in object and the Word application factory, and
''' builds the ribbon collection from that factory on demand. Each settable reference accepts only
''' one assignment; once its field is non-null, any further set throws NotSupportedException.
''' Ribbons reads the factory field, so Factory must be assigned before Ribbons is first read.
''' </summary>
<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "10.0.0.0")>  _
Friend NotInheritable Class Globals
    
    Private Shared _lmuaddin As lmuaddin
    
    Private Shared _factory As Global.Microsoft.Office.Tools.Word.ApplicationFactory
    
    Private Shared _ThisRibbonCollection As ThisRibbonCollection
    
    ''' <summary>
    ''' The private constructor blocks instances, so callers reach state only through the shared
    ''' properties.
    ''' </summary>
    Private Sub New()
    End Sub
    
    Friend Shared Property lmuaddin() As lmuaddin
        Get
            Return _lmuaddin
        End Get
        Set(ByVal value As lmuaddin)
            ' A set succeeds only while the field is still Nothing, so even reassigning the same
            ' object throws.
            If (_lmuaddin Is Nothing) Then
                _lmuaddin = value
            Else
                Throw New System.NotSupportedException()
            End If
        End Set
    End Property
    
    Friend Shared Property Factory() As Global.Microsoft.Office.Tools.Word.ApplicationFactory
        Get
            Return _factory
        End Get
        Set(ByVal value As Global.Microsoft.Office.Tools.Word.ApplicationFactory)
            If (_factory Is Nothing) Then
                _factory = value
            Else
                Throw New System.NotSupportedException()
            End If
        End Set
    End Property
    
    Friend Shared ReadOnly Property Ribbons() As ThisRibbonCollection
        Get
            ' The collection is created on the first read and cached, so every later read returns
            ' the same instance.
            If (Globals._ThisRibbonCollection Is Nothing) Then
                Globals._ThisRibbonCollection = New ThisRibbonCollection(Globals._factory.GetRibbonFactory)
            End If
            Return Globals._ThisRibbonCollection
        End Get
    End Property
    
End Class
