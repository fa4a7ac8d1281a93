' Holds counts of inserted, updated and deleted rows, set through Friend write-only setters and
' read back through public read-only properties, with a flag raised by any positive count.
Option Explicit On
Public Class Actualizaciones
#Region " Propiedades privadas "
    Private mInserciones, mActualizaciones, mBorrados As Integer
    ''' <summary>
    ''' Nothing resets this flag: after Insercion = 3 then Insercion = 0, ContieneActualizaciones
    ''' still returns True.
    ''' </summary>
    Private mActualizo As Boolean
#End Region

#Region " Propiedades publicadasde solo lectura "
    ''' <summary>
    ''' Zero or negative values are stored but leave the flag unchanged.
    ''' </summary>
    Friend WriteOnly Property Insercion() As Integer
        Set(ByVal Value As Integer)
            If Value > 0 Then
                mActualizo = True
            End If
            mInserciones = Value
        End Set
    End Property

    Friend WriteOnly Property Actualizacion() As Integer
        Set(ByVal Value As Integer)
            If Value > 0 Then
                mActualizo = True
            End If
            mActualizaciones = Value
        End Set
    End Property

    Friend WriteOnly Property Borrado() As Integer
        Set(ByVal Value As Integer)
            If Value > 0 Then
                mActualizo = True
            End If
            mBorrados = Value
        End Set
    End Property

    Public ReadOnly Property Inserciones() As Integer
        Get
            Return Me.mInserciones
        End Get
    End Property

    Public ReadOnly Property Actualizaciones() As Integer
        Get
            Return Me.mActualizaciones
        End Get
    End Property

    Public ReadOnly Property Borrados() As Integer
        Get
            Return Me.mBorrados
        End Get
    End Property

    ''' <summary>
    ''' True once any of the three setters has received a value above zero.
    ''' </summary>
    Public ReadOnly Property ContieneActualizaciones() As Boolean
        Get
            Return Me.mActualizo
        End Get
    End Property
#End Region

End Class
