Imports System.ComponentModel

Namespace WinForms

    ''' <summary>
    ''' Items sort and display by Nombre only. Codigo is carried alongside for lookups and plays no
    ''' part in the ordering.
    ''' </summary>
    <Description("Clase para extender el comportamiento de un Item normal de un ComboBox. Este Item contiene Codigo y Nombre. El Nombre es lo que muestra el control ComboBox.")>
    Public Class ExtendedComboItem
        Implements IComparable

        ''' <summary>
        ''' Both fields start as "", so an item built with the empty constructor returns "" rather
        ''' than Nothing from Codigo, Nombre and ToString.
        ''' </summary>
        Dim ID As String = ""
        Dim Texto As String = ""
        Dim _Tag As Object


        'Devuelve o establece un valor que contiene informacion que va a utilizar el progarmador
        <Browsable(False), [ReadOnly](True)>
        Public Property Tag As Object
            Get
                Return _Tag
            End Get
            Set(ByVal value As Object)
                _Tag = value
            End Set
        End Property

        'Devuelve o establece un valor que identifica inequivocamente a este item dentro de la lista de items del control
        <Description("Indica un Código para el Item. Utilice el código para identificar inequívocamente a un objeto dentro de la lista")>
        Public Property Codigo As String
            Get
                Return ID
            End Get
            Set(ByVal value As String)
                ID = value
            End Set
        End Property

        'Devuleve o establece el texto que se mostrara para este item
        <Description("Indica el texto que mostrará este item en el interior de un ComboBox")>
        Public Property Nombre As String
            Get
                Return Texto
            End Get
            Set(ByVal value As String)
                Texto = value
            End Set
        End Property

        'Devuelve el texto que se esta mostrando para este item
        Public Overrides Function ToString() As String
            ' A ComboBox without a DisplayMember shows each item's ToString, so this is the
            ' visible text.
            Return Texto
        End Function

        'Constructor con valores vacios
        Public Sub New()

        End Sub

        'Constructor con nombre del objeto
        Public Sub New(ByVal Nombre As String)
            Texto = Nombre
        End Sub

        'Constructor con nombre y codigo del objeto
        Public Sub New(ByVal Nombre As String, ByVal Codigo As String)
            ID = Codigo
            Texto = Nombre
        End Sub

        'Interfaz requerida para poder ordenar el contenido de este ComboBox
        'Me permite ordenar la cadena de datos interior del ComboBox
        Public Function CompareTo(obj As Object) As Integer Implements IComparable.CompareTo
            ' The cast is unchecked. Any other type throws InvalidCastException, and Nothing
            ' throws NullReferenceException. Two items with the same Nombre compare as 0 whatever
            ' their Codigo.
            Return String.Compare(Texto, CType(obj, ExtendedComboItem).Nombre)
        End Function
    End Class

End Namespace
