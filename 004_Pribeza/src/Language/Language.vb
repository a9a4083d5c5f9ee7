' Loads an XML language file with a fixed root element and uses it to localize a Windows Forms
' application. Texts are found by walking a dotted, upper-cased key down from the DATA element,
' and each entry is wrapped in a LanguageNode that supplies its text, tooltip, entry type and
' question settings. ShowMessage turns an entry into a MessageBox, and GetString and GetTitle
' return its text or tooltip. StoreToForm walks a form's control tree and menus alongside matching
' XML elements to set captions, tooltips and column headers. A shared DefaultLanguage slot holds
' one instance for the whole process.
Imports System.Xml
Imports System.Windows.Forms

Namespace Language

    Public Class Language

        ''' <summary>
        ''' Element names expected in the file: the root, the DATA branch holding all texts, and the
        ''' Definition branch holding the language's own metadata.
        ''' </summary>
        Private Const _Root As String = "M64LanguageFile"
        Private Const _Data As String = "DATA"
        Private Const _Def As String = "Definition"
        Private Const _Name As String = "Language"
        Private Const _Author As String = "Author"
        Private Const _Version As String = "Version"
        Private Const _AppName As String = "AppName"

        ''' <summary>
        ''' Holds the whole parsed document for the life of the instance; every lookup below reads
        ''' from it.
        ''' </summary>
        Private ReadOnly DOC As XmlDocument
        ''' <summary>
        ''' Shared across all instances; the class never sets it itself, so it stays Nothing until a
        ''' caller assigns DefaultLanguage.
        ''' </summary>
        Private Shared IdiomaActual As Language = Nothing

        Public Sub New(ByVal FileName As String)
            DOC = New XmlDocument
            DOC.Load(FileName)
            If Not DOC.Item(_Root) IsNot Nothing Then
                Throw New ArgumentException("El archivo de lenguaje indicado no es válido!")
            End If
        End Sub

        ''' <summary>
        ''' Decodes the bytes as UTF-8 before parsing and rejects a document whose root element is
        ''' not the expected one.
        ''' </summary>
        Public Sub New(ByVal Data() As Byte)
            DOC = New XmlDocument
            DOC.LoadXml(System.Text.Encoding.UTF8.GetString(Data))
            If DOC.Item(_Root) Is Nothing Then
                Throw New ArgumentException("El archivo de lenguaje indicado no es válido!")
            End If
        End Sub

        ''' <summary>
        ''' These metadata properties read Definition children directly, so a file lacking one of
        ''' them fails with a null reference rather than returning an empty string.
        ''' </summary>
        Public ReadOnly Property Name As String
            Get
                Return DOC.Item(_Root).Item(_Def).Item(_Name).InnerText
            End Get
        End Property

        Public ReadOnly Property Version As String
            Get
                Return DOC.Item(_Root).Item(_Def).Item(_Version).InnerText
            End Get
        End Property

        Public ReadOnly Property Author As String
            Get
                Return DOC.Item(_Root).Item(_Def).Item(_Author).InnerText
            End Get
        End Property

        Public ReadOnly Property ApplicationName As String
            Get
                Return DOC.Item(_Root).Item(_Def).Item(_AppName).InnerText
            End Get
        End Property

        Public Shared Property DefaultLanguage As Language
            Get
                Return IdiomaActual
            End Get
            Set(ByVal value As Language)
                IdiomaActual = value
            End Set
        End Property

        Public Function ShowMessage(ByVal Key As String, ByVal ParamArray Extensions As String()) As DialogResult
            Return ShowMessage(Nothing, Key, Extensions)
        End Function

        Public Function ShowMessage(ByVal Owner As IWin32Window, ByVal Key As String, ByVal ParamArray Extensions As String()) As DialogResult
            ' Keys are case-insensitive because they are upper-cased before lookup; "main.save"
            ' becomes MAIN and SAVE and resolves to DATA/MAIN/SAVE.
            Dim Splitted As String() = Key.ToUpper.Trim.Split(".")
            Dim Node As XmlNode = DOC.Item(_Root).Item(_Data)
            For Each S As String In Splitted
                Node = Node.Item(S)
                ' A missing key is an error here, whereas GetString and GetTitle quietly return an
                ' empty string.
                If Node Is Nothing Then
                    Throw New ArgumentException("No se ha encontrado la clave especificada!")
                End If
            Next
            Dim LN As New LanguageNode(Node)
            Dim ToolText As String = LN.ToolTipText
            ' Extensions fill the entry's placeholders, so the text "Saved {0} files" with "3"
            ' gives "Saved 3 files"; too few arguments make String.Format throw.
            Dim Message As String = String.Format(LN.Text, Extensions)
            ' The caption gets the application name as a prefix: with AppName "Editor" and tooltip
            ' "Save" it reads "Editor: Save", and with an empty tooltip just "Editor".
            If Not ApplicationName = "" Then
                If Not ToolText = String.Empty Then
                    ToolText = ApplicationName & ": " & ToolText
                Else
                    ToolText = ApplicationName
                End If
            End If
            ' If the question type matches none of the cases below, Res keeps its default value,
            ' DialogResult.None.
            Dim Res As DialogResult
            Select Case LN.Type
                Case EntryType.Information
                    Res = MessageBox.Show(Owner, Message, ToolText, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case EntryType.Alert
                    Res = MessageBox.Show(Owner, Message, ToolText, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case EntryType.Error
                    Res = MessageBox.Show(Owner, Message, ToolText, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case EntryType.Question
                    Select Case LN.QuestionType
                        Case QuestionType.YesNo
                            ' A Yes default selects the first button and any other value the
                            ' second.
                            Dim Def As MessageBoxDefaultButton = IIf(LN.DefaultButton = DefaultButton.Yes, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2)
                            Res = MessageBox.Show(Owner, Message, ToolText, MessageBoxButtons.YesNo, MessageBoxIcon.Question, Def)
                        Case QuestionType.YesNoCancel
                            Dim Def As MessageBoxDefaultButton = IIf(LN.DefaultButton = DefaultButton.Yes, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2)
                            ' Cancel overrides the Yes/No choice and selects the third button.
                            If LN.DefaultButton = DefaultButton.Cancel Then
                                Def = MessageBoxDefaultButton.Button3
                            End If
                            Res = MessageBox.Show(Owner, Message, ToolText, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, Def)
                        Case QuestionType.OKCancel
                            Dim Def As MessageBoxDefaultButton = IIf(LN.DefaultButton = DefaultButton.Yes, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2)
                            Res = MessageBox.Show(Owner, Message, ToolText, MessageBoxButtons.OKCancel, MessageBoxIcon.Question, Def)
                        Case QuestionType.AbortRetryIgnore
                            ' Cancel selects the first button (Abort), Ignore the third, and any
                            ' other value the second (Retry).
                            Dim Def As MessageBoxDefaultButton = IIf(LN.DefaultButton = DefaultButton.Cancel, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2)
                            If LN.DefaultButton = DefaultButton.Ignore Then
                                Def = MessageBoxDefaultButton.Button3
                            End If
                            Res = MessageBox.Show(Owner, Message, ToolText, MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Question, Def)
                    End Select
                ' Only message-type entries can be shown; other entry types, such as control
                ' entries, are rejected.
                Case Else
                    Throw New ArgumentException("La clave especificada es de tipo Control!")
            End Select
            Return Res
        End Function

        ''' <summary>
        ''' Uses the same key walk as ShowMessage, but returns an empty string for an unknown key
        ''' instead of throwing.
        ''' </summary>
        Public Function GetString(ByVal Key As String, ByVal ParamArray Extensions As String()) As String
            Dim Splitted As String() = Key.ToUpper.Trim.Split(".")
            Dim Node As XmlNode = DOC.Item(_Root).Item(_Data)
            For Each S As String In Splitted
                Node = Node.Item(S)
                If Node Is Nothing Then
                    Return String.Empty
                End If
            Next
            Return String.Format(New LanguageNode(Node).Text, Extensions)
        End Function

        ''' <summary>
        ''' Returns the entry's tooltip text, which ShowMessage uses as the caption, and does not
        ''' add the application name.
        ''' </summary>
        Public Function GetTitle(ByVal Key As String) As String
            Dim Splitted As String() = Key.ToUpper.Trim.Split(".")
            Dim Node As XmlNode = DOC.Item(_Root).Item(_Data)
            For Each S As String In Splitted
                Node = Node.Item(S)
                If Node Is Nothing Then
                    Return String.Empty
                End If
            Next
            Return New LanguageNode(Node).ToolTipText
        End Function

        ''' <summary>
        ''' The form's own element sits directly under DATA and is named after the upper-cased form
        ''' name; if it is absent, nothing on the form changes.
        ''' </summary>
        Public Sub StoreToForm(ByVal Form As Form, ByVal ToolTip As ToolTip)
            Dim FormName As String = Form.Name.ToUpper
            Dim FormNode As XmlNode = DOC.Item(_Root).Item(_Data).Item(FormName)
            If FormNode IsNot Nothing Then
                Form.Text = New LanguageNode(FormNode).Text
                SetTextLoop(FormNode, Form.Controls, ToolTip)
            End If
        End Sub

        Public Sub StoreToForm(ByVal Form As Form)
            StoreToForm(Form, Nothing)
        End Sub

        ''' <summary>
        ''' Child XML elements must nest the same way as the controls do, because each control's
        ''' element becomes the parent node for its own children.
        ''' </summary>
        Private Sub SetTextLoop(ByVal Node As XmlNode, ByVal Controls As Control.ControlCollection, ByVal ToolTip As ToolTip)
            For Each C As Control In Controls
                Dim Sub_Node As New LanguageNode(Node.Item(C.Name.ToUpper))
                If Sub_Node.Node IsNot Nothing Then
                    ' An empty text leaves the designer text in place, but the tooltip is always
                    ' overwritten when a ToolTip is given, even with an empty string.
                    If Not Sub_Node.Text = String.Empty Then
                        C.Text = Sub_Node.Text
                    End If
                    If ToolTip IsNot Nothing Then
                        ToolTip.SetToolTip(C, Sub_Node.ToolTipText)
                    End If
                    SetTextLoop(Sub_Node.Node, C.Controls, ToolTip)
                    Dim CTipo As Type = C.GetType
                    ' Columns are matched by position through elements COLUMN_0, COLUMN_1 and so
                    ' on, so reordering columns in the designer changes which text each one gets.
                    If Tools.FindType(CTipo, GetType(ListView)) Then
                        Dim LV As ListView = CType(C, ListView)
                        For I = 0 To LV.Columns.Count - 1
                            Dim Column_Node As New LanguageNode(Sub_Node.Node.Item("COLUMN_" & I.ToString))
                            If Column_Node.Node IsNot Nothing Then
                                LV.Columns.Item(I).Text = Column_Node.Text
                            End If
                        Next
                    ElseIf Tools.FindType(CTipo, GetType(DataGridView)) Then
                        Dim DGV As DataGridView = CType(C, DataGridView)
                        For I = 0 To DGV.Columns.Count - 1
                            Dim Column_Node As New LanguageNode(Sub_Node.Node.Item("COLUMN_" & I.ToString))
                            If Column_Node.Node IsNot Nothing Then
                                DGV.Columns.Item(I).HeaderText = Column_Node.Text
                                DGV.Columns.Item(I).ToolTipText = Column_Node.ToolTipText
                            End If
                        Next
                    ElseIf Tools.FindType(CTipo, GetType(MenuStrip)) Then
                        Dim MNU As MenuStrip = CType(C, MenuStrip)
                        ' Menu items are not controls, so they are reached through the strip's
                        ' Items collection rather than through the control recursion above.
                        SetTextOnMenu(MNU.Items, Sub_Node.Node)
                    End If
                End If
            Next
        End Sub

        Private Sub SetTextOnMenu(ByVal Items As ToolStripItemCollection, ByVal Node As XmlNode)
            For Each ITM As ToolStripItem In Items
                ' Unlike controls, menu items get both text and tooltip replaced even when the
                ' entry's text is empty.
                Dim Sub_Node As New LanguageNode(Node.Item(ITM.Name.ToUpper))
                If Sub_Node.Node IsNot Nothing Then
                    ITM.Text = Sub_Node.Text
                    ITM.ToolTipText = Sub_Node.ToolTipText
                    ' The exact type is compared, so only plain ToolStripMenuItem instances have
                    ' their drop-down items walked, and subclasses are not.
                    If ITM.GetType.Equals(GetType(ToolStripMenuItem)) Then
                        SetTextOnMenu(CType(ITM, ToolStripMenuItem).DropDownItems, Sub_Node.Node)
                    End If
                End If
            Next
        End Sub

    End Class

End Namespace
