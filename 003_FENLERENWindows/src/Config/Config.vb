Imports System.IO
Imports System.Xml
Imports Pribeza.Licensing
Imports FENLEREN.Data.Common

''' <summary>
''' Local settings of this machine and Windows user: the connection profiles, the last login, the
''' licence held locally, folders and options the forms remember. They live in an XML file under
''' the user's local application data (Landeto\FENLEREN\config.xml). Setters change only the
''' document in memory; nothing reaches the disk until Save. Every member is Shared; Config.Config
''' is the one instance, for code that writes the settings inside a With block.
''' </summary>
Public NotInheritable Class Config
    ''' <summary>
    ''' The whole settings file, held in memory; the plain getters and setters read and edit this
    ''' document directly, and Save writes it out as it stands.
    ''' </summary>
    Private Shared DOC As New XmlDocument
    ''' <summary>
    ''' Each plain setting is one child element of ROOT, named by its key, with the value as its
    ''' inner text.
    ''' </summary>
    Private Shared ROOT As XmlElement
    ''' <summary>
    ''' Profiles are kept here, apart from the document; the DbConfigList element is rebuilt from
    ''' this dictionary only inside Save, so edits to it reach the file then.
    ''' </summary>
    Private Shared _DbConfigList As New Dictionary(Of String, DbConfig)
    Private Shared ReadOnly _ColorTheme As New BaseControls.BaseColorTheme
    ''' <summary>
    ''' Shared field initializers run before the body of Shared Sub New, so DOC and _DbConfigList
    ''' already exist when the constructor fills them.
    ''' </summary>
    Private Shared ReadOnly _Config As New Config

    ''' <summary>
    ''' A missing or unreadable file leaves an empty document, and the next Save overwrites it.
    ''' </summary>
    Shared Sub New()
        Try
            ' The Exists check lets a first run start from an empty document; any exception from
            ' Load is swallowed, so the type initializer does not fail.
            If File.Exists(ConfigFilePath) Then DOC.Load(ConfigFilePath)
        Catch ex As Exception
        End Try
        ' DOC("ROOT") returns the document element only when it is named ROOT; an empty document
        ' gives Nothing, and a new ROOT is then appended.
        ROOT = DOC("ROOT")
        ' AppendChild returns the node it added, so ROOT points at the new element and later
        ' GetValue and SetValue calls never meet a null ROOT.
        If ROOT Is Nothing Then ROOT = DOC.AppendChild(DOC.CreateElement("ROOT"))

        ' Each profile is kept as the program's own encrypted text of it (DbConfig.ToBase64), so
        ' its SQL password is not written in clear. A profile that can't be read is left out.
        Dim List As XmlElement = ROOT("DbConfigList")
        ' On a first run, or with a file that has no profiles, the element is absent and the
        ' dictionary stays empty.
        If List IsNot Nothing Then
            For Each Node As XmlNode In List.ChildNodes
                Try
                    ' Each child is decoded separately, so one entry that fails to decode does not
                    ' drop the others.
                    Dim Cfg As DbConfig = DbConfig.LoadFromBase64(Node.InnerText)
                    ' Assigning by key, not Add, means duplicate IDs don't throw: the later entry
                    ' in file order wins, and the next Save writes only that one.
                    _DbConfigList(Cfg.ID) = Cfg
                Catch ex As Exception
                End Try
            Next
        End If
    End Sub

    ''' <summary>
    ''' Private, so _Config is the only instance.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Every member is Shared, so going through this instance reaches the same values as going
    ''' through the class name.
    ''' </summary>
    Public Shared ReadOnly Property Config As Config
        Get
            Return _Config
        End Get
    End Property

#Region " Fichero "
    Private Shared ReadOnly Property ConfigFolder As String
        Get
            ' LocalApplicationData is per user and per machine, so each Windows user on the
            ' computer keeps separate settings.
            Dim F As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
            F = Path.Combine(F, "Landeto")
            F = Path.Combine(F, "FENLEREN")
            ' The folder is checked, and created if needed, on every read of this property, so
            ' Save can write ConfigFilePath without a separate check; CreateDirectory also creates
            ' a missing Landeto parent.
            If Not Directory.Exists(F) Then Directory.CreateDirectory(F)
            Return F
        End Get
    End Property

    Private Shared ReadOnly Property ConfigFilePath As String
        Get
            Return Path.Combine(ConfigFolder, "config.xml")
        End Get
    End Property

    ''' <summary>
    ''' ROOT(Key) finds the first child element with that exact, case-sensitive name. Default is
    ''' used only when the element is absent; a present but empty element yields an empty string,
    ''' not Default.
    ''' </summary>
    Private Shared Function GetValue(Key As String, [Default] As String) As String
        Dim Node As XmlNode = ROOT(Key)
        If Node Is Nothing Then Return [Default]
        Return Node.InnerText
    End Function

    Private Shared Sub SetValue(Key As String, Value As String)
        Dim Node As XmlNode = ROOT(Key)
        ' The element is created on first use and appended at the end of ROOT; later calls
        ' overwrite its text in place, so each key has at most one element.
        If Node Is Nothing Then Node = ROOT.AppendChild(DOC.CreateElement(Key))
        Node.InnerText = Value
    End Sub

    Private Shared Sub RemoveValue(Key As String)
        Dim Node As XmlNode = ROOT(Key)
        ' Removing a key that is not there does nothing.
        If Node IsNot Nothing Then ROOT.RemoveChild(Node)
    End Sub

    ''' <summary>
    ''' Writes the profiles back into the document and the document to disk.
    ''' </summary>
    Public Shared Sub Save()
        ' Dropping the old list before rebuilding it means profiles removed from the dictionary
        ' also disappear from the file; the list element moves to the end of ROOT on each save.
        RemoveValue("DbConfigList")
        Dim List As XmlElement = ROOT.AppendChild(DOC.CreateElement("DbConfigList"))
        For Each Cfg As DbConfig In _DbConfigList.Values
            ' AppendChild returns the new element, so its text is set in the same statement.
            List.AppendChild(DOC.CreateElement("DbConfig")).InnerText = Cfg.ToBase64()
        Next
        ' The file is replaced whole, together with every setting changed through a setter since
        ' it was loaded.
        DOC.Save(ConfigFilePath)
    End Sub
#End Region

#Region " Aplicación "
    ''' <summary>
    ''' The program's assembly, whose product name the login and the error report show.
    ''' </summary>
    Public Shared ReadOnly Property Assembly As Reflection.Assembly
        Get
            ' GetEntryAssembly is Nothing in some hosts, such as a call from unmanaged code; this
            ' class's own assembly is then used.
            Dim A As Reflection.Assembly = Reflection.Assembly.GetEntryAssembly()
            If A Is Nothing Then A = GetType(Config).Assembly
            Return A
        End Get
    End Property

    ''' <summary>
    ''' The version of Assembly as the login writes versions: minor to 2 digits, build to 4
    ''' ("3.05.0042").
    ''' </summary>
    Public Shared ReadOnly Property AppVersion As String
        Get
            Dim V As Version = Assembly.GetName.Version
            ' Revision is dropped. PadLeft only adds zeros and never cuts, so a minor of 123 stays
            ' "123" and a build of 12345 stays "12345".
            Return String.Format("{0}.{1}.{2}", V.Major, V.Minor.ToString.PadLeft(2, "0"c), V.Build.ToString.PadLeft(4, "0"c))
        End Get
    End Property

    ''' <summary>
    ''' The application's ID, the one the database stamps in Main.DBV.
    ''' </summary>
    Public Shared ReadOnly Property AppId As String
        Get
            Return FENLEREN.Data.DataTools.DataTools.AikoID
        End Get
    End Property

    ''' <summary>
    ''' The licence activated on this machine (DlgLicencia), or Nothing when there is none.
    ''' </summary>
    Public Shared Property LocalLicense As LicenseInfo?
        Get
            ' An empty string is both the default and the sign of no licence, so an element with
            ' empty text also reads as none.
            Dim S As String = GetValue("LocalLicense", String.Empty)
            If S = String.Empty Then Return Nothing
            ' Text that Deserialize rejects with an exception reads as no licence; the stored
            ' element stays until the setter runs.
            Try
                Return LicenseInfo.Deserialize(S)
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
        Set(value As LicenseInfo?)
            ' Nothing removes the element rather than writing empty text; the getter returns
            ' Nothing in both cases.
            If value.HasValue Then SetValue("LocalLicense", value.Value.Serialize()) Else RemoveValue("LocalLicense")
        End Set
    End Property

    ''' <summary>
    ''' One shared theme object, never written to the file.
    ''' </summary>
    Public Shared ReadOnly Property ColorTheme As BaseControls.BaseColorTheme
        Get
            Return _ColorTheme
        End Get
    End Property
#End Region

#Region " Conexión "
    ''' <summary>
    ''' Connection profiles keyed by their ID.
    ''' </summary>
    Public Shared ReadOnly Property DbConfigList As Dictionary(Of String, DbConfig)
        Get
            ' The live dictionary itself is returned, so callers add, replace or remove profiles
            ' on it directly; ReadOnly only stops the dictionary being swapped out.
            Return _DbConfigList
        End Get
    End Property

    ''' <summary>
    ''' Nothing here checks this ID against DbConfigList, so it can name a profile that has since
    ''' been removed.
    ''' </summary>
    Public Shared Property LastConfigID As String
        Get
            Return GetValue("LastConfigID", String.Empty)
        End Get
        Set(value As String)
            SetValue("LastConfigID", value)
        End Set
    End Property

    Public Shared Property LastUserName As String
        Get
            Return GetValue("LastUserName", String.Empty)
        End Get
        Set(value As String)
            SetValue("LastUserName", value)
        End Set
    End Property

    Public Shared Property LastPassword As String
        Get
            Return GetValue("LastPassword", String.Empty)
        End Get
        Set(value As String)
            SetValue("LastPassword", value)
        End Set
    End Property

    ''' <summary>
    ''' Booleans are stored as Boolean.ToString text ("True" or "False"), which CBool parses back; a
    ''' missing element reads as False.
    ''' </summary>
    Public Shared Property RememberPassWord As Boolean
        Get
            Return CBool(GetValue("RememberPassWord", "False"))
        End Get
        Set(value As Boolean)
            SetValue("RememberPassWord", value.ToString)
        End Set
    End Property

    Public Shared Property AutoConectar As Boolean
        Get
            Return CBool(GetValue("AutoConectar", "False"))
        End Get
        Set(value As Boolean)
            SetValue("AutoConectar", value.ToString)
        End Set
    End Property

    ''' <summary>
    ''' Whether the program locks itself after IdleTime seconds without keyboard or mouse input.
    ''' </summary>
    Public Shared Property LockOnIdle As Boolean
        Get
            Return CBool(GetValue("LockOnIdle", "False"))
        End Get
        Set(value As Boolean)
            SetValue("LockOnIdle", value.ToString)
        End Set
    End Property

    ''' <summary>
    ''' Stored as decimal text, with 30 as the default. CUShort throws on stored text that is not a
    ''' number in the range 0 to 65535.
    ''' </summary>
    Public Shared Property IdleTime As UShort
        Get
            Return CUShort(GetValue("IdleTime", "30"))
        End Get
        Set(value As UShort)
            SetValue("IdleTime", value.ToString)
        End Set
    End Property
#End Region

#Region " Ventana principal "
    Public Shared Property VisibleBandsCount As Integer
        Get
            ' Seven bands are shown until the user changes it.
            Return CInt(GetValue("VisibleBandsCount", "7"))
        End Get
        Set(value As Integer)
            SetValue("VisibleBandsCount", value.ToString)
        End Set
    End Property

    Public Shared Property NavBarCollapsed As Boolean
        Get
            Return CBool(GetValue("NavBarCollapsed", "False"))
        End Get
        Set(value As Boolean)
            SetValue("NavBarCollapsed", value.ToString)
        End Set
    End Property
#End Region

#Region " Carpetas "
    ''' <summary>
    ''' The folder properties return an empty string until they are first set; nothing checks that a
    ''' stored path still exists.
    ''' </summary>
    Public Shared Property LastImagesFolder As String
        Get
            Return GetValue("LastImagesFolder", String.Empty)
        End Get
        Set(value As String)
            SetValue("LastImagesFolder", value)
        End Set
    End Property

    Public Shared Property LastReportFolder As String
        Get
            Return GetValue("LastReportFolder", String.Empty)
        End Get
        Set(value As String)
            SetValue("LastReportFolder", value)
        End Set
    End Property

    Public Shared Property LastOpenDocumentPath As String
        Get
            Return GetValue("LastOpenDocumentPath", String.Empty)
        End Get
        Set(value As String)
            SetValue("LastOpenDocumentPath", value)
        End Set
    End Property

    Public Shared Property LastFavouritesFolder As String
        Get
            Return GetValue("LastFavouritesFolder", String.Empty)
        End Get
        Set(value As String)
            SetValue("LastFavouritesFolder", value)
        End Set
    End Property

    Public Shared Property LastXmlFacturasVenta As String
        Get
            Return GetValue("LastXmlFacturasVenta", String.Empty)
        End Get
        Set(value As String)
            SetValue("LastXmlFacturasVenta", value)
        End Set
    End Property

    Public Shared Property PathExportacionModelosFiscales As String
        Get
            Return GetValue("PathExportacionModelosFiscales", String.Empty)
        End Get
        Set(value As String)
            SetValue("PathExportacionModelosFiscales", value)
        End Set
    End Property

    Public Shared Property PathExportacionRemesas As String
        Get
            Return GetValue("PathExportacionRemesas", String.Empty)
        End Get
        Set(value As String)
            SetValue("PathExportacionRemesas", value)
        End Set
    End Property

    Public Shared Property PathExportacionListViews As String
        Get
            Return GetValue("PathExportacionListViews", String.Empty)
        End Get
        Set(value As String)
            SetValue("PathExportacionListViews", value)
        End Set
    End Property
#End Region

#Region " Informes y documentos "
    Public Shared Property ShowAlternateRowColorOnReport As Boolean
        Get
            Return CBool(GetValue("ShowAlternateRowColorOnReport", "False"))
        End Get
        Set(value As Boolean)
            SetValue("ShowAlternateRowColorOnReport", value.ToString)
        End Set
    End Property

    ''' <summary>
    ''' Format of invoices sent by e-mail or exported; stored as the enum's number.
    ''' </summary>
    Public Shared Property ExportFraFormatType As CrystalDecisions.Shared.ExportFormatType
        Get
            ' The default is PortableDocFormat's number as text, so a missing element reads as
            ' PDF. CType does not validate, so a stored number with no named member comes back as
            ' that raw value.
            Return CType(CInt(GetValue("ExportFraFormatType", CInt(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat).ToString)), CrystalDecisions.Shared.ExportFormatType)
        End Get
        Set(value As CrystalDecisions.Shared.ExportFormatType)
            SetValue("ExportFraFormatType", CInt(value).ToString)
        End Set
    End Property

    Public Shared Property FiltroFechaExtracto As Integer
        Get
            ' Stored as an Integer, 0 by default.
            Return CInt(GetValue("FiltroFechaExtracto", "0"))
        End Get
        Set(value As Integer)
            SetValue("FiltroFechaExtracto", value.ToString)
        End Set
    End Property

    Public Shared Property UltimoPerfilExcelTarifas As String
        Get
            Return GetValue("UltimoPerfilExcelTarifas", String.Empty)
        End Get
        Set(value As String)
            SetValue("UltimoPerfilExcelTarifas", value)
        End Set
    End Property
#End Region

#Region " Etiquetas "
    ''' <summary>
    ''' The label settings hold whatever text the label forms last set, empty until then.
    ''' </summary>
    Public Shared Property PlantillaEtiquetaArticulos As String
        Get
            Return GetValue("PlantillaEtiquetaArticulos", String.Empty)
        End Get
        Set(value As String)
            SetValue("PlantillaEtiquetaArticulos", value)
        End Set
    End Property

    Public Shared Property TarifaEtiquetaArticulos As String
        Get
            Return GetValue("TarifaEtiquetaArticulos", String.Empty)
        End Get
        Set(value As String)
            SetValue("TarifaEtiquetaArticulos", value)
        End Set
    End Property

    Public Shared Property ImpresoraEtiquetaArticulos As String
        Get
            Return GetValue("ImpresoraEtiquetaArticulos", String.Empty)
        End Get
        Set(value As String)
            SetValue("ImpresoraEtiquetaArticulos", value)
        End Set
    End Property

    Public Shared Property PaperSizeEtiquetaArticulos As String
        Get
            Return GetValue("PaperSizeEtiquetaArticulos", String.Empty)
        End Get
        Set(value As String)
            SetValue("PaperSizeEtiquetaArticulos", value)
        End Set
    End Property

    Public Shared Property PlantillaEtiquetaEnvios As String
        Get
            Return GetValue("PlantillaEtiquetaEnvios", String.Empty)
        End Get
        Set(value As String)
            SetValue("PlantillaEtiquetaEnvios", value)
        End Set
    End Property

    Public Shared Property ImpresoraEtiquetaEnvio As String
        Get
            Return GetValue("ImpresoraEtiquetaEnvio", String.Empty)
        End Get
        Set(value As String)
            SetValue("ImpresoraEtiquetaEnvio", value)
        End Set
    End Property

    Public Shared Property PaperSizeEtiquetaEnvio As String
        Get
            Return GetValue("PaperSizeEtiquetaEnvio", String.Empty)
        End Get
        Set(value As String)
            SetValue("PaperSizeEtiquetaEnvio", value)
        End Set
    End Property
#End Region

#Region " Copia de listas "
    ''' <summary>
    ''' The list-copy options default to all rows, with headers, to the clipboard; LV_TargetExcel
    ''' and LV_RememberOptions default to False.
    ''' </summary>
    Public Shared Property LV_AllRows As Boolean
        Get
            Return CBool(GetValue("LV_AllRows", "True"))
        End Get
        Set(value As Boolean)
            SetValue("LV_AllRows", value.ToString)
        End Set
    End Property

    Public Shared Property LV_IncludeHeaders As Boolean
        Get
            Return CBool(GetValue("LV_IncludeHeaders", "True"))
        End Get
        Set(value As Boolean)
            SetValue("LV_IncludeHeaders", value.ToString)
        End Set
    End Property

    Public Shared Property LV_TargetClipBoard As Boolean
        Get
            Return CBool(GetValue("LV_TargetClipBoard", "True"))
        End Get
        Set(value As Boolean)
            SetValue("LV_TargetClipBoard", value.ToString)
        End Set
    End Property

    ''' <summary>
    ''' The clipboard and Excel targets are stored separately, and nothing here stops both being
    ''' True.
    ''' </summary>
    Public Shared Property LV_TargetExcel As Boolean
        Get
            Return CBool(GetValue("LV_TargetExcel", "False"))
        End Get
        Set(value As Boolean)
            SetValue("LV_TargetExcel", value.ToString)
        End Set
    End Property

    Public Shared Property LV_RememberOptions As Boolean
        Get
            Return CBool(GetValue("LV_RememberOptions", "False"))
        End Get
        Set(value As Boolean)
            SetValue("LV_RememberOptions", value.ToString)
        End Set
    End Property
#End Region

End Class
