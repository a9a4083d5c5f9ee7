' Keeps database connection settings as child elements of a single Root element in an XmlDocument,
' and moves them in and out as an encrypted Base64 string. Every property reads or writes through
' GetItem and SetItem, so the XML is the only state and a missing element gives the property's
' default. A new instance starts with Root and a random ID, while one built from a document or
' from LoadFromBase64 uses that document as it is. Export and import must use the same password
' for the text to come back.
Imports System.Xml

Namespace Common

    Public Class DbConfig
        ''' <summary>
        ''' Holds all settings; it must contain a Root element, because GetItem and SetItem both
        ''' look Root up without checking it.
        ''' </summary>
        Private XMLDoc As XmlDocument

        Public Sub New()
            XMLDoc = New XmlDocument()

            XMLDoc.AppendChild(XMLDoc.CreateElement("Root"))
            ' The ID is GUID_ plus the 32 hex digits of a new Guid with hyphens removed, 37
            ' characters in all.
            SetItem("ID", "GUID_" & Guid.NewGuid.ToString.Replace("-", ""))
        End Sub

        ''' <summary>
        ''' Wraps the given document without copying or checking it; a document lacking a Root
        ''' element makes every property access fail.
        ''' </summary>
        Public Sub New(Document As XmlDocument)
            XMLDoc = Document
        End Sub

        Public Shared Function LoadFromBase64(Data As String) As DbConfig
            ' Uses the same built-in password as the parameterless ToBase64, so those two
            ' overloads pair up.
            Return LoadFromBase64(Data, "DbConfig File")
        End Function

        Public Shared Function LoadFromBase64(Data As String, ImportPassword As String) As DbConfig
            ' Reverses ToBase64: Base64 decoding, then Rijndael decryption with the fixed second
            ' argument and the given password; a different password does not yield the original
            ' XML.
            Dim Xml = Pribeza.IO.Encription.Rijndael.Rijndael.DecryptBytes(Convert.FromBase64String(Data), "PRIBEZA SOFTWARE", ImportPassword)
            Dim Doc As New XmlDocument
            Doc.LoadXml(Xml)

            Return New DbConfig(Doc)
        End Function

        Public Property LicenseServerName As String
            Get
                Return GetItem("LicenseServerName", String.Empty)
            End Get
            Set(value As String)
                SetItem("LicenseServerName", value)
            End Set
        End Property

        Public Property LicenseServerPort As Integer
            Get
                ' The default passes through GetItem's String parameter and is converted back, so
                ' 55442 applies when the element is absent, while stored non-numeric text raises a
                ' conversion error.
                Return GetItem("LicenseServerPort", 55442)
            End Get
            Set(value As Integer)
                SetItem("LicenseServerPort", value)
            End Set
        End Property

        Public ReadOnly Property ID As String
            Get
                Return GetItem("ID", String.Empty)
            End Get
        End Property

        Public Property Name As String
            Get
                Return GetItem("Name", String.Empty)
            End Get
            Set(value As String)
                SetItem("Name", value)
            End Set
        End Property

        Public Property LocalDB As Boolean
            Get
                Return GetItem("LocalDB", False)
            End Get
            Set(value As Boolean)
                ' Booleans are stored as the text True or False and read back by implicit
                ' conversion.
                SetItem("LocalDB", value)
            End Set
        End Property

        Public Property Password As String
            Get
                ' The element is spelled PassWord, and XML names are case-sensitive, so changing
                ' the spelling would stop existing stored values from being found.
                Return GetItem("PassWord", String.Empty)
            End Get
            Set(value As String)
                SetItem("PassWord", value)
            End Set
        End Property

        Public Property InstanceName As String
            Get
                Return GetItem("Instance", String.Empty)
            End Get
            Set(value As String)
                SetItem("Instance", value)
            End Set
        End Property

        Public Property DbName As String
            Get
                Return GetItem("DbName", String.Empty)
            End Get
            Set(value As String)
                SetItem("DbName", value)
            End Set
        End Property

        Public Property AuthSQL As Boolean
            Get
                Return GetItem("AuthSQL", False)
            End Get
            Set(value As Boolean)
                SetItem("AuthSQL", value)
            End Set
        End Property

        Public Property DbUserName As String
            Get
                Return GetItem("DbUserName", String.Empty)
            End Get
            Set(value As String)
                SetItem("DbUserName", value)
            End Set
        End Property

        Public Property DbPassword As String
            Get
                Return GetItem("DbPassword", String.Empty)
            End Get
            Set(value As String)
                SetItem("DbPassword", value)
            End Set
        End Property

        ''' <summary>
        ''' ID has no setter, so this is the only way to replace it, using the constructor's format.
        ''' </summary>
        Public Sub GenerateNewID()
            SetItem("ID", "GUID_" & Guid.NewGuid.ToString.Replace("-", ""))
        End Sub

        Public Function ToBase64() As String
            Return ToBase64("DbConfig File")
        End Function

        Public Function ToBase64(ExportPassword As String) As String
            ' Encrypts the markup of the whole document; Base64FormattingOptions.None keeps the
            ' result on one line.
            Return Convert.ToBase64String(Pribeza.IO.Encription.Rijndael.Rijndael.EncryptToBytes(XMLDoc.InnerXml, "PRIBEZA SOFTWARE", ExportPassword), Base64FormattingOptions.None)
        End Function

        Private Function GetItem(Name As String, [Default] As String) As String
            ' Item returns the first child element with that name, so only the first of any
            ' duplicates is read.
            Dim Element As XmlElement = XMLDoc.Item("Root").Item(Name)
            If Element Is Nothing Then Return [Default]
            Return Element.InnerText
        End Function

        Private Sub SetItem(Name As String, Value As String)
            Dim Root As XmlElement = XMLDoc.Item("Root")
            Dim Element As XmlElement = Root.Item(Name)
            ' Creates the element on first write and reuses it afterwards, so each name stays a
            ' single element.
            If Element Is Nothing Then Element = Root.AppendChild(XMLDoc.CreateElement(Name))

            Element.InnerText = Value
        End Sub

        ''' <summary>
        ''' Backed by Byte; SqlServer is 0 and so is the enum's default value.
        ''' </summary>
        Public Enum ServerTypes As Byte
            LocalDB = 1
            SqlServer = 0
        End Enum
    End Class
End Namespace
