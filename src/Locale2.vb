' Same lookup as Locale but over LanguageTable2.xml, with its own lazily created instance, so the
' two tables load and fail independently.
Imports System.Xml

Public Class Locale2

    Public Sub New()
        myXmlDocument = New XmlDocument
        Dim CurrentPath As String = Application.StartupPath
        myXmlDocument.Load(CurrentPath & "\LanguageTable2.xml")
        myNode = myXmlDocument.SelectNodes("Locale")(0)
    End Sub

    Public Function GetLocaleText(name As String, lang As String) As String
        If IsNothing(myNode) Then Return "" '如果沒有語系節點
        ' Name "Label" with lang "en" reads the en attribute of the first Label child element of
        ' the root.
        Dim node = myNode(name) '獲取對應名称的節點
        If IsNothing(node) Then Return "" '没有则返回空字符串
        Dim attribute = node.Attributes(lang) '取得對應語系的屬性
        If IsNothing(attribute) Then Return "" '如果没有则返回空字符串
        Return attribute.Value
    End Function

    Private myXmlDocument As XmlDocument

    Private myNode As XmlNode

    Private Shared ReadOnly _instance As New Lazy(Of Locale2)(Function() New Locale2, True)

    Public Shared ReadOnly Property Instance() As Locale2
        Get
            Return _instance.Value
        End Get
    End Property
End Class
