' Stores each user's favourite menu entries in Main.Favoritos: a title, a menu item, an optional
' image and the entry's position within that user's list, held in Orden. The constructor declares
' the columns, and the instance properties read and write them through the row indexer, converting
' images to PNG bytes and colours to ARGB integers. The shared methods work on the database
' directly. GetMaxOrder gives the next free position for a user, and the Move and Sort methods
' rewrite Orden for one user inside a transaction that is committed only when the statement
' reports success.
Imports System.Data.Common
Imports Pribeza.Data
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.Singleton

Namespace MainTables
<Auditable("Esquema Principal", "Configuración de Favoritos")>
Public Class Favoritos
    Inherits Common.DataTable

    ''' <summary>
    ''' Ids are fixed-length with up to 10 characters. Usuario allows 20 characters, the same size
    ''' as the nvarchar(20) variable that the move scripts declare.
    ''' </summary>
    Sub New()
        Schema = "Main"
        MaxIdLenght = 10S
        FixedLenght = True
        TableName = "Favoritos"

        FieldCollection.AddText("Usuario", 20)
        FieldCollection.AddText("Titulo", 100)
        FieldCollection.AddText("MenuItem", 200)
        FieldCollection.AddBinary("ImageData")
        FieldCollection.AddNumeric("ImageIndex")
        FieldCollection.AddNumeric("Orden")
    End Sub

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Usuario() As String
        Get
            Return Me("Usuario")
        End Get
        Set(ByVal value As String)
            Me("Usuario") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Titulo() As String
        Get
            Return Me("Titulo")
        End Get
        Set(ByVal value As String)
            Me("Titulo") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property MenuItem() As String
        Get
            Return Me("MenuItem")
        End Get
        Set(ByVal value As String)
            Me("MenuItem") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Orden() As Integer
        Get
            Return Me("Orden")
        End Get
        Set(ByVal value As Integer)
            Me("Orden") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property ImageData() As Byte()
        Get
            Return Me("ImageData")
        End Get
        Set(ByVal value As Byte())
            Me("ImageData") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property ImageIndex() As Integer
        Get
            Return Me("ImageIndex")
        End Get
        Set(ByVal value As Integer)
            Me("ImageIndex") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property ImagenGDI() As Image
        Get
            ' An absent or empty byte array means there is no image, so the getter returns Nothing
            ' rather than handing an empty stream to Image.FromStream.
            If ImageData Is Nothing OrElse ImageData.Length = 0 Then Return Nothing
            Return Image.FromStream(New System.IO.MemoryStream(ImageData))
        End Get
        Set(ByVal value As Image)
            ' Nothing clears the stored bytes. Any other image is re-encoded as PNG whatever its
            ' source format.
            If value Is Nothing Then
                ImageData = Nothing
            Else
                Using ms As New System.IO.MemoryStream()
                    value.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
                    ImageData = ms.GetBuffer()
                End Using
            End If
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property OpenDataFormOnList() As Boolean
        Get
            Return Me("OpenDataFormOnList")
        End Get
        Set(ByVal value As Boolean)
            Me("OpenDataFormOnList") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property TabNavigation() As Boolean
        Get
            Return Me("TabNavigation")
        End Get
        Set(ByVal value As Boolean)
            Me("TabNavigation") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property OddRowBackColor() As Color
        Get
            ' A stored 0 reads back as Color.Empty, and Color.Empty.ToArgb is also 0, so an unset
            ' colour round-trips. For example, Color.Red is stored as -65536 and rebuilt by
            ' FromArgb. The other colour properties below use the same encoding.
            If Me("OddRowBackColor") = 0 Then Return Color.Empty
            Return Color.FromArgb(Me("OddRowBackColor"))
        End Get
        Set(ByVal value As Color)
            Me("OddRowBackColor") = value.ToArgb
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property EvenRowBackColor() As Color
        Get
            If Me("EvenRowBackColor") = 0 Then Return Color.Empty
            Return Color.FromArgb(Me("EvenRowBackColor"))
        End Get
        Set(ByVal value As Color)
            Me("EvenRowBackColor") = value.ToArgb
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property EditRowBackColor() As Color
        Get
            If Me("EditRowBackColor") = 0 Then Return Color.Empty
            Return Color.FromArgb(Me("EditRowBackColor"))
        End Get
        Set(ByVal value As Color)
            Me("EditRowBackColor") = value.ToArgb
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property EditRowBorderStyle() As Pribeza.WinForms.DGVCellStyle.BorderStyles
        Get
            Return Me("EditRowBorderStyle")
        End Get
        Set(ByVal value As Pribeza.WinForms.DGVCellStyle.BorderStyles)
            Me("EditRowBorderStyle") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property TextBoxBackColor() As Color
        Get
            If Me("TextBoxBackColor") = 0 Then Return Color.Empty
            Return Color.FromArgb(Me("TextBoxBackColor"))
        End Get
        Set(ByVal value As Color)
            Me("TextBoxBackColor") = value.ToArgb
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property ReadOnlyBackColor() As Color
        Get
            If Me("ReadOnlyBackColor") = 0 Then Return Color.Empty
            Return Color.FromArgb(Me("ReadOnlyBackColor"))
        End Get
        Set(ByVal value As Color)
            Me("ReadOnlyBackColor") = value.ToArgb
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property EditTextBackColor() As Color
        Get
            If Me("EditTextBackColor") = 0 Then Return Color.Empty
            Return Color.FromArgb(Me("EditTextBackColor"))
        End Get
        Set(ByVal value As Color)
            Me("EditTextBackColor") = value.ToArgb
        End Set
    End Property

    ''' <summary>
    ''' Sets the search dialog's title, adds two Like text filters on Nombre and Poblacion and four
    ''' result columns, then passes the filled-in arguments on to the base class.
    ''' </summary>
    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        e.Title = "Búsqueda de usuarios"
        e.AddTextFilter("Nombre de Usuario", Pribeza.Data.SearchCondition.Like, "Nombre")
        e.AddTextFilter("Poblacion", Pribeza.Data.SearchCondition.Like, "Poblacion")
        e.AddColumn("Nombre de Usuario", "Nombre")
        e.AddColumn("Telefono")
        e.AddColumn("Movil")
        e.AddColumn("Domicilio")
        MyBase.OnSearchBegin(e)
    End Sub

    Public Shared Function GetMaxOrder(UserID As String) As Integer
        ' ISNULL turns the NULL MAX of a user with no favourites into 0, so the first entry gets
        ' 1. A user whose entries have orders 1, 2 and 5 gets 6.
        Dim sql As String = "SELECT ISNULL(MAX(Orden),0) FROM Main.Favoritos WHERE Usuario = " & DbFieldText.ToSqlString(UserID)
        GetMaxOrder = CInt(IConn.DefaultConnection.ExecuteScalar(sql)) + 1
    End Function

    Public Shared Function MoveToFirst(ID As String) As Boolean
        ' The script looks up the row's owner and sets the row's Orden to -1, so it sorts ahead of
        ' every non-negative position. It then renumbers all of that owner's rows 1..n by
        ' ROW_NUMBER over Orden. With A=1, B=2, C=3 and C moved, C first becomes -1, then the rows
        ' end as C=1, A=2, B=3. If the ID matches no row, @UserID stays NULL, no row satisfies
        ' Usuario = @UserID, and nothing changes.
        Const sql As String = "DECLARE @UserID nvarchar(20)
SELECT @UserID = Usuario FROM Main.Favoritos WHERE ID = '{0}'
UPDATE Main.Favoritos SET Orden = -1 WHERE ID = '{0}'
UPDATE A SET A.Orden = B.Orden FROM Main.Favoritos A
LEFT JOIN (SELECT ROW_NUMBER() OVER (ORDER BY Orden) AS Orden, ID
FROM Main.Favoritos WHERE Usuario = @UserID ) B ON A.ID = B.ID
Where Usuario = @UserID"
        Using Tran As DbTransaction = GlobalCompoments.Preferences.CurrentConection.NewTransaction
            ' A Nothing ID becomes an empty string, and single quotes are doubled so the value
            ' stays inside the '{0}' literals. On a False result the method returns before Commit,
            ' and leaving the Using block disposes the uncommitted transaction.
            If Not GlobalCompoments.Preferences.CurrentConection.ExecuteNonQuery(String.Format(sql, If(ID, "").Replace("'", "''")), Tran) Then Return False
            Tran.Commit()
            Return True
        End Using
    End Function

    Public Shared Function MoveToLast(ID As String) As Boolean
        ' Uses the same steps as MoveToFirst, but the placeholder 999999 sorts after every smaller
        ' position, so the row ends last. With A=1, B=2, C=3 and A moved, the rows end as B=1,
        ' C=2, A=3.
        Const sql As String = "DECLARE @UserID nvarchar(20)
SELECT @UserID = Usuario FROM Main.Favoritos WHERE ID = '{0}'
UPDATE Main.Favoritos SET Orden = 999999 WHERE ID = '{0}'
UPDATE A SET A.Orden = B.Orden FROM Main.Favoritos A
LEFT JOIN (SELECT ROW_NUMBER() OVER (ORDER BY Orden) AS Orden, ID
FROM Main.Favoritos WHERE Usuario = @UserID ) B ON A.ID = B.ID
Where Usuario = @UserID"
        Using Tran As DbTransaction = GlobalCompoments.Preferences.CurrentConection.NewTransaction
            If Not GlobalCompoments.Preferences.CurrentConection.ExecuteNonQuery(String.Format(sql, If(ID, "").Replace("'", "''")), Tran) Then Return False
            Tran.Commit()
            Return True
        End Using
    End Function

    Public Shared Function MoveUp(ID As String) As Boolean
        ' Swaps the row's Orden with that of the same user's row holding the next lower Orden.
        ' With A=1, B=2, C=3, moving C up finds B, so C gets 2 and B gets 3. On the top row no
        ' neighbour is found and @ElOtro stays NULL. The first UPDATE is then skipped by its guard
        ' and the second matches no ID, so nothing changes.
        Const sql As String = "DECLARE @UserID nvarchar(20), @ElOtro nchar(10), @Orden1 int, @Orden2 int
SELECT @UserID = Usuario, @Orden1 = Orden FROM Main.Favoritos WHERE ID = '{0}'
SELECT TOP(1) @ElOtro = ID, @Orden2 = Orden FROM Main.Favoritos
WHERE Usuario = @UserID AND Orden < @orden1 ORDER BY Orden DESC
UPDATE Main.Favoritos SET Orden = @Orden2 WHERE ID = '{0}' AND @ElOtro IS NOT NULL
UPDATE Main.Favoritos SET Orden = @Orden1 WHERE ID = @ElOtro"
        Using Tran As DbTransaction = GlobalCompoments.Preferences.CurrentConection.NewTransaction
            If Not GlobalCompoments.Preferences.CurrentConection.ExecuteNonQuery(String.Format(sql, If(ID, "").Replace("'", "''")), Tran) Then Return False
            Tran.Commit()
            Return True
        End Using
    End Function

    Public Shared Function MoveDown(ID As String) As Boolean
        ' Mirrors MoveUp, except the neighbour is the row with the next higher Orden. With A=1,
        ' B=2, moving A down gives A=2, B=1. On the bottom row neither update changes anything.
        Const sql As String = "DECLARE @UserID nvarchar(20), @ElOtro nchar(10), @Orden1 int, @Orden2 int
SELECT @UserID = Usuario, @Orden1 = Orden FROM Main.Favoritos WHERE ID = '{0}'
SELECT TOP(1) @ElOtro = ID, @Orden2 = Orden FROM Main.Favoritos
WHERE Usuario = @UserID AND Orden > @orden1 ORDER BY Orden ASC
UPDATE Main.Favoritos SET Orden = @Orden2 WHERE ID = '{0}' AND @ElOtro IS NOT NULL
UPDATE Main.Favoritos SET Orden = @Orden1 WHERE ID = @ElOtro"
        Using Tran As DbTransaction = GlobalCompoments.Preferences.CurrentConection.NewTransaction
            If Not GlobalCompoments.Preferences.CurrentConection.ExecuteNonQuery(String.Format(sql, If(ID, "").Replace("'", "''")), Tran) Then Return False
            Tran.Commit()
            Return True
        End Using
    End Function

    Public Shared Function Sort(UserID As String) As Boolean
        ' Renumbers all of the user's favourites 1..n by ascending Titulo and discards their
        ' previous positions. Titles "Ventas" and "Compras" end as Compras=1, Ventas=2. The
        ' quote-doubled UserID fills both '{0}' literals.
        Const sql As String = "UPDATE A SET A.Orden = B.Orden FROM Main.Favoritos A
LEFT JOIN (SELECT ROW_NUMBER() OVER (ORDER BY Titulo) AS Orden, ID
FROM Main.Favoritos WHERE Usuario = '{0}' ) B ON A.ID = B.ID
Where Usuario = '{0}'"
        Using Tran As DbTransaction = GlobalCompoments.Preferences.CurrentConection.NewTransaction
            If Not GlobalCompoments.Preferences.CurrentConection.ExecuteNonQuery(String.Format(sql, If(UserID, "").Replace("'", "''")), Tran) Then Return False
            Tran.Commit()
            Return True
        End Using
    End Function

End Class
End Namespace
