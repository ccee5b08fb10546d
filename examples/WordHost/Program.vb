''' <summary>
''' Does Word's part for the add-in: starts the Word stand-in, opens a document, loads a template,
''' loads the add-in, shows its tab and clicks the buttons it is given.
''' Usage: WordHost [--no-document] [--macros=LMA,LMS,LMT] [Button1 Button2 ...]
''' </summary>
Module Program
    Sub Main(ByVal args As String())
        Dim word As New Application()
        If Not args.Contains("--no-document") Then word.Documents.Add(New Document())
        Dim macros = args.Where(Function(a) a.StartsWith("--macros=")).SelectMany(Function(a) a.Substring(9).Split(","c)).ToList()
        If macros.Count > 0 Then word.Templates.Add(New Template(macros))

        Dim ribbon = New fenrimex.lmuaddin(New ApplicationFactory(), word).CreateRibbon()
        For Each ribbonTab In ribbon.Tabs
            Console.WriteLine("Tab: " & ribbonTab.Label)
            For Each group In ribbonTab.Groups.Where(Function(g) g.Visible)
                Console.WriteLine("  Group " & group.Label & ": " & String.Join(", ", group.Items.Select(Function(b) b.Name & " """ & b.Label & """")))
            Next
        Next

        Dim groups = ribbon.Tabs.SelectMany(Function(t) t.Groups).ToList()
        Dim buttons = groups.SelectMany(Function(g) g.Items).ToList()
        For Each name In args.Where(Function(a) Not a.StartsWith("--"))
            Console.WriteLine("Click " & name)
            Try
                buttons.Single(Function(b) b.Name = name).PerformClick()
            Catch ex As Exception
                Console.WriteLine("  The add-in failed: " & ex.GetType().Name & ": " & ex.Message)
            End Try
            Console.WriteLine("  Word ran: " & String.Join(", ", word.MacrosRun))
            Console.WriteLine("  Visible groups: " & String.Join(", ", groups.Where(Function(g) g.Visible).Select(Function(g) g.Label)))
        Next
    End Sub
End Module
