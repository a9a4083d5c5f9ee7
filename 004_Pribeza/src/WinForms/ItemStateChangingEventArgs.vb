Imports System.ComponentModel
Imports System.Windows.Forms

Namespace WinForms
    ''' <summary>
    ''' Cancellable notice that the item at Index is about to take State. Cancel starts False.
    ''' </summary>
    Public Class ItemStateChangingEventArgs
        Inherits CancelEventArgs
        ''' <summary>
        ''' Índice del elemento 
        ''' </summary>
        Private ReadOnly _Index As Int32
        ''' <summary>
        ''' Nuevo Estado del Elemento
        ''' </summary>
        Private ReadOnly _State As ListViewItemStates
        ''' <summary>
        ''' Constructor Para los  argumenos
        ''' </summary>
        ''' <param name="index">es el Indice del elemento</param>
        ''' <param name="State">Es el Estado del Elemento</param>
        Public Sub New(ByVal index As Int32, ByVal State As ListViewItemStates)
            _Index = index
            _State = State
        End Sub
        ''' <summary>
        ''' Indice del objeto que cambia
        ''' </summary>
        Public ReadOnly Property Index() As Int32
            Get
                Return _Index
            End Get
        End Property
        ''' <summary>
        ''' Estado del Objeto
        ''' </summary>
        Public ReadOnly Property State() As ListViewItemStates
            Get
                Return _State
            End Get
        End Property
    End Class
End Namespace
