''' <summary>
''' These assembly-qualified type names are plain strings the compiler never checks, so a typo or
''' changed version breaks the ribbon designer rather than the build.
''' </summary>
Friend Module DesignTimeConstants
    'This constant is used by the serializer (RibbonTypeCodeDomSerializer) to serialize a Microsoft.Office.Tools.Ribbon.RibbonBase derived class
    Public Const RibbonTypeSerializer As String = "Microsoft.VisualStudio.Tools.Office.Ribbon.Serialization.RibbonTypeCodeDomSerializer, Microsoft.VisualStudio.Tools.Office.Designer, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"

    'This constant is used by the serializer (RibbonTypeCodeDomSerializer) to serialize the underlying control in the Ribbon Component
    Public Const RibbonBaseTypeSerializer As String = "System.ComponentModel.Design.Serialization.TypeCodeDomSerializer, System.Design"

    'This constant is used by the designer (RibbonDesigner) to provide the design experience of Ribbon on the design-surface 
    Public Const RibbonDesigner As String = "Microsoft.VisualStudio.Tools.Office.Ribbon.Design.RibbonDesigner, Microsoft.VisualStudio.Tools.Office.Designer, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"

End Module
