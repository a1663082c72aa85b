' Stand-in for the XmlPlus settings library, which no package registry serves: a small
' replacement with only the members this program calls. Settings live in a plain XML file, one
' element per entry with the entry's value as its text; Commit writes the file back.
Namespace Global.XmlPlus

    Public Class XmlConfig
        Private Cls_Dosya As String
        Private Cls_Belge As Xml.XmlDocument

        ''' <summary>
        ''' Reads the file; a missing file is an error unless olustur is True, which starts an
        ''' empty one that Commit then writes.
        ''' </summary>
        Public Sub LoadXmlFromFile(ByVal dosya As String, Optional ByVal olustur As Boolean = False)
            Cls_Dosya = dosya
            Cls_Belge = New Xml.XmlDocument
            If IO.File.Exists(dosya) OrElse Not olustur Then
                Cls_Belge.Load(dosya)
            Else
                Cls_Belge.AppendChild(Cls_Belge.CreateElement("config"))
            End If
        End Sub

        Public ReadOnly Property Settings(ByVal isim As String) As ConfigSetting
            Get
                Return New ConfigSetting(Cls_Belge.DocumentElement).Item(isim)
            End Get
        End Property

        Public Sub Commit()
            Cls_Belge.Save(Cls_Dosya)
        End Sub
    End Class

    Public Class ConfigSetting
        Private ReadOnly Cls_Eleman As Xml.XmlElement

        Friend Sub New(ByVal eleman As Xml.XmlElement)
            Cls_Eleman = eleman
        End Sub

        ''' <summary>
        ''' The child entry of that name; a missing one is created.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal isim As String) As ConfigSetting
            Get
                Dim alt As Xml.XmlElement = Cls_Eleman(isim)
                If alt Is Nothing Then
                    alt = Cls_Eleman.OwnerDocument.CreateElement(isim)
                    Cls_Eleman.AppendChild(alt)
                End If
                Return New ConfigSetting(alt)
            End Get
        End Property

        Public Property Value() As String
            Get
                Return Cls_Eleman.InnerText
            End Get
            Set(ByVal value As String)
                Cls_Eleman.InnerText = value
            End Set
        End Property

        Public ReadOnly Property Children() As List(Of ConfigSetting)
            Get
                Dim liste As New List(Of ConfigSetting)
                For Each alt As Xml.XmlNode In Cls_Eleman.ChildNodes
                    If TypeOf alt Is Xml.XmlElement Then liste.Add(New ConfigSetting(CType(alt, Xml.XmlElement)))
                Next
                Return liste
            End Get
        End Property

        Public Sub RemoveChildren()
            For Each alt As ConfigSetting In Children
                Cls_Eleman.RemoveChild(alt.Cls_Eleman)
            Next
        End Sub
    End Class

End Namespace
