' Holds a sequence of ItemDetail elements under an OrderDetail root element. XmlType and XmlRoot
' give the XML the name OrderDetail even though the class is named OrderDetail1.
Imports System.Xml.Serialization

<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="OrderDetail", Namespace:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd"), _
 System.Xml.Serialization.XmlRootAttribute("OrderDetail", Namespace:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd", IsNullable:=False)> _
Public Class OrderDetail1

    Private itemDetailField() As ItemDetail

    ''' <summary>
    ''' XmlElement without XmlArray writes each entry as a sibling ItemDetail element with no
    ''' wrapper; a Nothing array writes none.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ItemDetail")> _
    Public Property ItemDetail() As ItemDetail()
        Get
            Return Me.itemDetailField
        End Get
        Set(value As ItemDetail())
            Me.itemDetailField = value
        End Set
    End Property

End Class
