' Wraps one XmlNode and exposes its XML attributes as string properties through the default Item
' indexer, which reads a missing attribute as an empty string and creates it on first write. Type,
' QuestionType and DefaultButton keep their enum value as a number in an attribute and fall back
' to a fixed default when it is absent. Child elements are created in the same document and
' appended under this node.
Imports System.Xml

Namespace Language
    <Serializable()>
    Public Class LanguageNode
        ''' <summary>
        ''' Attribute names on the element; ToolTipText is stored under Title rather than under its
        ''' own name.
        ''' </summary>
        Const Texto As String = "Text"
        Const Titulo As String = "Title"
        Const Nombre As String = "Name"
        Const Tipo As String = "EntryType"
        Const TipoMensaje As String = "MessageType"
        Const TipoPregunta As String = "QuestionType"
        Const BotonDef As String = "DefaultButton"

        Private ReadOnly Nodo As XmlNode

        Sub New(ByVal node As XmlNode)
            Nodo = node
        End Sub

        ''' <summary>
        ''' Writes the prototype's Type and QuestionType onto the new node as explicit attributes,
        ''' so even a prototype without them gives the new node attributes holding the defaults;
        ''' DefaultButton is not copied.
        ''' </summary>
        Sub New(ByVal node As XmlNode, ByVal Prototype As LanguageNode)
            Nodo = node
            Type = Prototype.Type
            QuestionType = Prototype.QuestionType
        End Sub

        Public ReadOnly Property Node As XmlNode
            Get
                Return Nodo
            End Get
        End Property

        ''' <summary>
        ''' Maps entry types to 1 through 7 and anything else to 0, so a node with no EntryType
        ''' attribute reads as Control and yields 1.
        ''' </summary>
        Public ReadOnly Property ImageIndex As Byte
            Get
                Select Case Type
                    Case EntryType.Control : Return 1
                    Case EntryType.Information : Return 2
                    Case EntryType.Alert : Return 3
                    Case EntryType.Error : Return 4
                    Case EntryType.Question : Return 5
                    Case EntryType.String : Return 6
                    Case EntryType.Folder : Return 7
                    Case Else : Return 0
                End Select
            End Get
        End Property

        ''' <summary>
        ''' An absent attribute reads as Yes; otherwise the text is converted to Byte and then to
        ''' the enum, so "2" gives the member whose value is 2 and non-numeric text makes the
        ''' conversion throw. The setter stores the number, not the member name.
        ''' </summary>
        Public Property DefaultButton As DefaultButton
            Get
                If Me(BotonDef) = String.Empty Then
                    Return Pribeza.Language.DefaultButton.Yes
                Else
                    Return CType(Me(BotonDef), Byte)
                End If
            End Get
            Set(ByVal Value As DefaultButton)
                Me(BotonDef) = CType(Value, Byte)
            End Set
        End Property

        ''' <summary>
        ''' Same numeric storage as DefaultButton; an absent attribute reads as YesNo.
        ''' </summary>
        Public Property QuestionType As QuestionType
            Get
                If Me(TipoPregunta) = String.Empty Then
                    Return Pribeza.Language.QuestionType.YesNo
                Else
                    Return CType(Me(TipoPregunta), Byte)
                End If
            End Get
            Set(ByVal Value As QuestionType)
                Me(TipoPregunta) = CType(Value, Byte)
            End Set
        End Property

        ''' <summary>
        ''' Same numeric storage as DefaultButton; an absent attribute reads as Control.
        ''' </summary>
        Public Property Type As EntryType
            Get
                If Me(Tipo) = String.Empty Then
                    Return EntryType.Control
                Else
                    Return CType(Me(Tipo), Byte)
                End If
            End Get
            Set(ByVal Value As EntryType)
                Me(Tipo) = CType(Value, Byte)
            End Set
        End Property

        Public Property ToolTipText As String
            Get
                Return Me(Titulo)
            End Get
            Set(ByVal Value As String)
                Me(Titulo) = Value
            End Set
        End Property

        Public Property Text As String
            Get
                Return Me(Texto)
            End Get
            Set(ByVal Value As String)
                Me(Texto) = Value
            End Set
        End Property

        Public Property Name As String
            Get
                Return Me(Nombre)
            End Get
            Set(ByVal Value As String)
                Me(Nombre) = Value
            End Set
        End Property

        ''' <summary>
        ''' The attribute is looked up on every call; assigning an empty string creates or keeps an
        ''' empty attribute instead of removing it.
        ''' </summary>
        Default Public Property Item(ByVal Name As String) As String
            Get
                Dim NodoAttr As XmlAttribute = Nodo.Attributes(Name)

                If NodoAttr Is Nothing Then
                    Return String.Empty
                Else
                    Return NodoAttr.Value
                End If
            End Get
            Set(ByVal Value As String)
                Dim NodoAttr As XmlAttribute = Nodo.Attributes(Name)

                If NodoAttr Is Nothing Then
                    NodoAttr = Nodo.OwnerDocument.CreateAttribute(Name)
                    Nodo.Attributes.Append(NodoAttr)
                End If

                NodoAttr.Value = Value
            End Set
        End Property

        ''' <summary>
        ''' The new element comes from the owner document and is placed after any existing children;
        ''' repeating a name adds another element.
        ''' </summary>
        Public Function CreateChildren(ByVal ChildName As String) As LanguageNode
            Dim Hijo As XmlNode = Nodo.OwnerDocument.CreateElement(ChildName)

            Nodo.AppendChild(Hijo)

            Return New LanguageNode(Hijo)
        End Function

        Public Function CreateChildren(ByVal ChildName As String, ByVal Prototype As LanguageNode) As LanguageNode
            Dim Hijo As XmlNode = Nodo.OwnerDocument.CreateElement(ChildName)

            Nodo.AppendChild(Hijo)

            Return New LanguageNode(Hijo, Prototype)
        End Function

        ''' <summary>
        ''' Detaches the node; the wrapper keeps it, and a second call fails because the node no
        ''' longer has a parent.
        ''' </summary>
        Public Sub Delete()
            Nodo.ParentNode.RemoveChild(Nodo)
        End Sub
    End Class
End Namespace
