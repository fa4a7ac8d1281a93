' Stand-in de los controles de Janus: Janus.Windows.ButtonBar, una columna de botones, uno por elemento visible.
Imports Janus.Windows.UI

Namespace Janus.Windows.ButtonBar

    Public Enum DragMode
        [Auto]
        CustomOnly
        DragGroupIcons
        IndicateAtTargetPosition
    End Enum

    Public Enum Office2007ColorScheme
        Custom
    End Enum

    Public Enum SelectionArea
        Two
    End Enum

    Public Enum VisualStyle
        Office2007
    End Enum

    Public Delegate Sub ItemEventHandler(ByVal sender As Object, ByVal e As ItemEventArgs)

    Public Class ItemEventArgs
        Inherits EventArgs

        Public ReadOnly Property Item As ButtonBarItem

        Public Sub New(ByVal item As ButtonBarItem)
            Me.Item = item
        End Sub
    End Class

    Public Class ButtonBarItem
        Inherits ElementoJanus

        Private mTexto As String = ""
        Private mIcono As Icon
        Private mVisible As Boolean = True

        Public Property Key As String

        Public Property Text As String
            Get
                Return mTexto
            End Get
            Set(ByVal value As String)
                mTexto = value
                Cambio()
            End Set
        End Property

        Public Property Icon As Icon
            Get
                Return mIcono
            End Get
            Set(ByVal value As Icon)
                mIcono = value
                Cambio()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                mVisible = value
                Cambio()
            End Set
        End Property
    End Class

    Public Class ButtonBarGroup
        Inherits ElementoJanus

        Public Property Key As String
        Public ReadOnly Property Items As ColeccionJanus(Of ButtonBarItem)

        Public Sub New()
            Items = New ColeccionJanus(Of ButtonBarItem)(Me, AddressOf Cambio)
        End Sub

        Public ReadOnly Property ButtonBar As ButtonBar
            Get
                Return CType(Contenedor, ButtonBar)
            End Get
        End Property
    End Class

    ' No es un Panel, como el control real: las pantallas acomodan, muestran y ocultan sus secciones
    ' recorriendo los Panel de la forma, y la barra queda fuera de ellos
    Public Class ButtonBar
        Inherits ScrollableControl
        Implements ISupportInitialize

        Private mTamañoImagen As New Size(32, 32)

        Public Event ItemClick As ItemEventHandler

        Public ReadOnly Property Groups As ColeccionJanus(Of ButtonBarGroup)
        Public Property AllowDragGroups As Boolean
        Public Property DragMode As DragMode
        Public Property KeepSelection As Boolean
        Public Property Office2007ColorScheme As Office2007ColorScheme
        Public Property Office2007CustomColor As Color
        Public Property SelectionArea As SelectionArea
        Public Property VisualStyle As VisualStyle

        Public Sub New()
            Groups = New ColeccionJanus(Of ButtonBarGroup)(Me, AddressOf Reconstruir)
            AutoScroll = True
        End Sub

        Public Property LargeImageSize As Size
            Get
                Return mTamañoImagen
            End Get
            Set(ByVal value As Size)
                mTamañoImagen = value
                Reconstruir()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' Un botón por cada elemento visible de cada grupo, en su orden, uno debajo del otro
        Private Sub Reconstruir()
            Dim lArriba As Integer = AutoScrollPosition.Y
            SuspendLayout()
            While Controls.Count > 0
                Controls(0).Dispose()
            End While
            For Each lGrupo As ButtonBarGroup In Groups
                For Each lItem As ButtonBarItem In lGrupo.Items
                    If lItem.Visible Then
                        Dim lBoton As New Button With {.Text = lItem.Text, .Tag = lItem, .BackColor = SystemColors.Control,
                            .TextImageRelation = TextImageRelation.ImageAboveText, .Height = mTamañoImagen.Height + 2 * Font.Height + 8}
                        If lItem.Icon IsNot Nothing Then lBoton.Image = New Bitmap(lItem.Icon.ToBitmap(), mTamañoImagen)
                        lBoton.Width = ClientSize.Width - lBoton.Margin.Horizontal
                        lBoton.Location = New Point(lBoton.Margin.Left, lArriba + lBoton.Margin.Top)
                        lArriba += lBoton.Height + lBoton.Margin.Vertical
                        AddHandler lBoton.Click, AddressOf ClickBoton
                        Controls.Add(lBoton)
                    End If
                Next
            Next
            ResumeLayout()
        End Sub

        Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
            MyBase.OnSizeChanged(e)
            For Each lBoton As Control In Controls
                lBoton.Width = ClientSize.Width - lBoton.Margin.Horizontal
            Next
        End Sub

        Private Sub ClickBoton(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent ItemClick(Me, New ItemEventArgs(CType(CType(sender, Control).Tag, ButtonBarItem)))
        End Sub
    End Class

End Namespace
