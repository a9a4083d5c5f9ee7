' Keeps scanner settings in small XML files under the user's local application data folder. One
' shared document holds the window size and state and the save folder, and each scanning profile
' has its own document in a Profiles subfolder. WiaConfig and WiaProfile each hold an in-memory
' XmlDocument whose ROOT element has one child element per setting. GetValue reads a setting and
' falls back to a default, and SetValue creates the child element on first write. Changes stay in
' memory until Save writes the document to its file. GetProfiles loads every profile file and
' keeps only those whose Scanner matches a name returned for scanner devices.
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.IO
Imports System
Imports System.Xml
Imports System.Windows.Forms

Namespace Devices.WIA.Config
Friend Module WiaConfig
    Private DOC As New XmlDocument
    Private ROOT As XmlElement
    ''' <summary>
    ''' Runs once, on first use of the module. A missing or unreadable file is ignored and leaves an
    ''' empty document, so a ROOT element is created, and a later Save replaces the file with only
    ''' the values set since.
    ''' </summary>
    Sub New()
        Try
            If File.Exists(ConfigFilePath) Then DOC.Load(ConfigFilePath)
        Catch ex As Exception
        End Try
        ROOT = DOC("ROOT")
        If ROOT Is Nothing Then ROOT = DOC.AppendChild(DOC.CreateElement("ROOT"))
    End Sub
    ''' <summary>
    ''' Creates the folder on every read if it is absent, so ConfigFilePath and ProfilesFolder can
    ''' build paths under it without checking.
    ''' </summary>
    Friend ReadOnly Property ConfigFolder As String
        Get
            Dim F As String
            F = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
            F = Path.Combine(F, "Landeto")
            F = Path.Combine(F, "Devices.Wia")
            If Not Directory.Exists(F) Then Directory.CreateDirectory(F)
            Return F
        End Get
    End Property
    Private ReadOnly Property ConfigFilePath As String
        Get
            Return Path.Combine(ConfigFolder, "config.xml")
        End Get
    End Property
#Region " Acceso al xml "
    Private Function GetValue(Key As String) As String
        Return GetValue(Key, String.Empty)
    End Function
    ''' <summary>
    ''' Default is returned only when the element is missing; an element that is present but empty
    ''' yields the empty string.
    ''' </summary>
    Private Function GetValue(Key As String, [Default] As String) As String
        Dim Node As XmlNode = ROOT(Key)
        If Node Is Nothing Then Return [Default]
        Return Node.InnerText
    End Function
    ''' <summary>
    ''' Values are stored as element text, and numeric, enum and Boolean setters convert implicitly
    ''' to String, so Width 700 is stored as "700". Key must be a valid XML element name or
    ''' CreateElement throws.
    ''' </summary>
    Private Sub SetValue(key As String, Value As String)
        Dim Node As XmlNode = ROOT(key)
        If Node Is Nothing Then Node = ROOT.AppendChild(DOC.CreateElement(key))
        Node.InnerText = Value
    End Sub
    Public Property ProfileName As String
        Get
            Return GetValue("ProfileName")
        End Get
        Set(value As String)
            SetValue("ProfileName", value)
        End Set
    End Property
    ''' <summary>
    ''' When nothing is stored, the default is an Escaner folder under My Documents; this getter
    ''' does not create it.
    ''' </summary>
    Public Property SaveFolder As String
        Get
            Dim F As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            F = Path.Combine(F, "Escaner")
            Return GetValue("SaveFolder", F)
        End Get
        Set(value As String)
            SetValue("SaveFolder", value)
        End Set
    End Property
    Public Property WindowState As FormWindowState
        Get
            ' The default 0 becomes the string "0" and converts back to FormWindowState.Normal.
            ' Stored text that is not numeric makes CInt throw.
            Return CInt(GetValue("WindowState", 0))
        End Get
        Set(value As FormWindowState)
            SetValue("WindowState", value)
        End Set
    End Property
    Public Property Width As Integer
        Get
            Return CInt(GetValue("Width", 700))
        End Get
        Set(value As Integer)
            SetValue("Width", value)
        End Set
    End Property
    Public Property Height As Integer
        Get
            Return CInt(GetValue("Height", 600))
        End Get
        Set(value As Integer)
            SetValue("Height", value)
        End Set
    End Property
    ''' <summary>
    ''' Nothing reaches disk until this is called; ConfigFilePath makes sure the folder exists
    ''' first.
    ''' </summary>
    Public Sub Save()
        DOC.Save(ConfigFilePath)
    End Sub
#End Region
End Module
End Namespace

Namespace Devices.WIA
Public Class WiaProfile

#Region " Constructor "
    ''' <summary>
    ''' Picks the file name for a new profile. With no profiles the name is 00000001.xml. Otherwise
    ''' the last entry of the sorted list, without its extension, is passed to BuscaProx before .xml
    ''' is appended. The document starts empty, and no file exists until Save.
    ''' </summary>
    Public Sub New()
        Dim L As New List(Of String)
        L.AddRange(Directory.GetFiles(ProfilesFolder, "*.xml", SearchOption.TopDirectoryOnly))
        If L.Count = 0 Then
            FilePath = "00000001.xml"
        Else
            ' With equal-length zero-padded names such as 00000001, string order matches numeric
            ' order, so the last entry is the highest number.
            L.Sort()
            FilePath = System.IO.Path.GetFileNameWithoutExtension(L(L.Count - 1))
            Pribeza.Data.DataTable.BuscaProx(FilePath)
            FilePath &= ".xml"
        End If
        FilePath = Path.Combine(ProfilesFolder, FilePath)

        DOC = New XmlDocument
        ROOT = DOC.AppendChild(DOC.CreateElement("ROOT"))
    End Sub
    ''' <summary>
    ''' Loads as leniently as WiaConfig does: a missing or unreadable file gives an empty profile
    ''' that is still bound to File, and Save then creates or overwrites that file.
    ''' </summary>
    Public Sub New(File As String)
        FilePath = File
        DOC = New XmlDocument
        Try
            If System.IO.File.Exists(File) Then DOC.Load(File)
        Catch ex As Exception
        End Try
        ROOT = DOC("ROOT")
        If ROOT Is Nothing Then ROOT = DOC.AppendChild(DOC.CreateElement("ROOT"))
    End Sub
#End Region

    Private Shared ReadOnly Property ProfilesFolder As String
        Get
            Dim F As String = Path.Combine(Config.WiaConfig.ConfigFolder, "Profiles")
            If Not Directory.Exists(F) Then Directory.CreateDirectory(F)
            Return F
        End Get
    End Property
#Region " Acceso a xml "
    Private ReadOnly FilePath As String
    Private DOC As XmlDocument
    Private ROOT As XmlNode
    Private Function GetValue(Key As String) As String
        Return GetValue(Key, String.Empty)
    End Function
    Private Function GetValue(Key As String, [Default] As String) As String
        Dim Node As XmlNode = ROOT(Key)
        If Node Is Nothing Then Return [Default]
        Return Node.InnerText
    End Function
    Private Sub SetValue(key As String, Value As String)
        Dim Node As XmlNode = ROOT(key)
        If Node Is Nothing Then Node = ROOT.AppendChild(DOC.CreateElement(key))
        Node.InnerText = Value
    End Sub
#End Region
    Public Property Name As String
        Get
            Return GetValue("Name")
        End Get
        Set(value As String)
            SetValue("Name", value)
        End Set
    End Property
    Public Property Scanner As String
        Get
            Return GetValue("Scanner")
        End Get
        Set(value As String)
            SetValue("Scanner", value)
        End Set
    End Property
    Public Property Origen As String
        Get
            Return GetValue("Origen", "01")
        End Get
        Set(value As String)
            SetValue("Origen", value)
        End Set
    End Property
    ''' <summary>
    ''' Byte and Integer getters throw when the stored text does not convert; for example, a stored
    ''' Color of 300 fails CByte.
    ''' </summary>
    Public Property Color As Byte
        Get
            Return CByte(GetValue("Color", 0))
        End Get
        Set(value As Byte)
            SetValue("Color", value)
        End Set
    End Property
    Public Property FileType As Byte
        Get
            Return CByte(GetValue("FileType", 0))
        End Get
        Set(value As Byte)
            SetValue("FileType", value)
        End Set
    End Property
    Public Property Resolution As Integer
        Get
            Return CInt(GetValue("Resolution", 0))
        End Get
        Set(value As Integer)
            SetValue("Resolution", value)
        End Set
    End Property
    Public Property Bright As Integer
        Get
            Return CInt(GetValue("Bright", 0))
        End Get
        Set(value As Integer)
            SetValue("Bright", value)
        End Set
    End Property
    Public Property Contrast As Integer
        Get
            Return CInt(GetValue("Contrast", 0))
        End Get
        Set(value As Integer)
            SetValue("Contrast", value)
        End Set
    End Property
    Public Property Threshold As Integer
        Get
            Return CInt(GetValue("Threshold", 0))
        End Get
        Set(value As Integer)
            SetValue("Threshold", value)
        End Set
    End Property
    Public Property DoubleSide As Boolean
        Get
            ' False is stored as the text "False" and True as "True", and CBool parses either
            ' back.
            Return CBool(GetValue("DoubleSide", False))
        End Get
        Set(value As Boolean)
            SetValue("DoubleSide", value)
        End Set
    End Property
    Public Shared Function GetProfiles() As IEnumerable(Of WiaProfile)
        Dim L As New List(Of WiaProfile)
        Dim L2 As New List(Of String)
        ' List.Contains compares strings exactly. A profile is dropped if its Scanner differs in
        ' case from a device name, or if it has no Scanner at all.
        L2.AddRange(DeviceManager.GetDeviceNames(DeviceTypes.ScannerDeviceType))
        For Each F As String In System.IO.Directory.GetFiles(ProfilesFolder, "*.xml", System.IO.SearchOption.TopDirectoryOnly)
            Dim P As New WiaProfile(F)
            If L2.Contains(P.Scanner) Then L.Add(P)
        Next
        Return L
    End Function
    ''' <summary>
    ''' Returns an empty string when the profile has no Name element.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Name
    End Function
    Public Sub Save()
        DOC.Save(FilePath)
    End Sub
End Class

Public Class DeviceNotFounException
    Inherits Exception
    Public Sub New(Message As String)
        MyBase.New(Message)
    End Sub
    ''' <summary>
    ''' Stores HelpLink in the inherited Exception.HelpLink property.
    ''' </summary>
    Public Sub New(Message As String, HelpLink As String)
        MyBase.New(Message)
        Me.HelpLink = HelpLink
    End Sub
End Class
End Namespace
