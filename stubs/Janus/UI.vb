' Stand-in de los controles de Janus: Janus.Windows.UI y Janus.Windows.Common, enumeraciones y piezas comunes.
Namespace Janus.Windows.UI

    Public Enum Appearance
        Office2007
        Flat
        FlatBorderless
        FlatBlack
    End Enum

    Public Enum Office2007ColorScheme
        Blue
        Silver
        Black
        Managed
        Custom
    End Enum

    Public Enum VisualStyle
        Office2003
    End Enum

    ' Base de los elementos (pestañas, grupos, comandos, botones) que avisan a su contenedor al cambiar
    Public MustInherit Class ElementoJanus
        Friend Avisar As Action
        Friend Contenedor As Object

        Protected Sub Cambio()
            If Avisar IsNot Nothing Then Avisar()
        End Sub
    End Class

    ' Colección que asigna el contenedor a cada elemento agregado y le avisa del cambio
    Public Class ColeccionJanus(Of T As ElementoJanus)
        Inherits ObjectModel.Collection(Of T)

        Private ReadOnly mContenedor As Object
        Private ReadOnly mAvisar As Action

        Friend Sub New(ByVal contenedor As Object, ByVal avisar As Action)
            mContenedor = contenedor
            mAvisar = avisar
        End Sub

        Public Sub AddRange(ByVal elementos As T())
            For Each lElemento As T In elementos
                Add(lElemento)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            MyBase.InsertItem(index, item)
            item.Contenedor = mContenedor
            item.Avisar = mAvisar
            mAvisar()
        End Sub
    End Class

    ' Estilo de formato (fondo, texto, negrita); avisa al control dueño para que lo aplique
    Public Class EstiloFormato
        Private ReadOnly mAvisar As Action
        Private mFondo As Color = Color.Empty
        Private mTexto As Color = Color.Empty
        Private mNegrita As Boolean?

        Friend Sub New(ByVal avisar As Action)
            mAvisar = avisar
        End Sub

        Public Property BackColor As Color
            Get
                Return mFondo
            End Get
            Set(ByVal value As Color)
                mFondo = value
                mAvisar()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return mTexto
            End Get
            Set(ByVal value As Color)
                mTexto = value
                mAvisar()
            End Set
        End Property

        Public Property FontBold As Boolean?
            Get
                Return mNegrita
            End Get
            Set(ByVal value As Boolean?)
                mNegrita = value
                mAvisar()
            End Set
        End Property

        ' Pasa el color de texto y la negrita a un elemento de la barra
        Friend Sub Aplicar(ByVal elemento As ToolStripItem)
            If Not mTexto.IsEmpty Then elemento.ForeColor = mTexto
            If mNegrita = True Then elemento.Font = New Font(elemento.Font, FontStyle.Bold)
        End Sub
    End Class

    Public Class SuperTipSettings
        Public Property ImageListProvider As Object
    End Class

End Namespace

Namespace Janus.Windows.Common

    ' Componente de ayudas emergentes: solo guarda su configuración
    Public Class JanusSuperTip
        Inherits Component

        Public Property AutoPopDelay As Integer
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property FooterForeColor As Color
        Public Property ImageList As ImageList
    End Class

End Namespace
