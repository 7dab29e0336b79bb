''' <summary>
''' Empty class that XmlSerializer can still use as a document root; it writes only a bare element,
''' and any child elements are skipped on read.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd"), _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd", IsNullable:=False)> _
Public Class ListOfItemDetail

End Class
