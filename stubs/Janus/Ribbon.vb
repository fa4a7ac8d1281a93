' Stand-in de los controles de Janus: Janus.Windows.Ribbon, la cinta como ToolStrip con un botón por comando.
Imports Janus.Windows.UI

Namespace Janus.Windows.Ribbon

    Public Enum Office2007ColorScheme
        Silver
    End Enum

    Public Enum CommandSizeStyle
        Large
        Small
    End Enum

    Public Enum CommandStyle
        [Default]
        ImageAndText
    End Enum

    Public Delegate Sub CommandEventHandler(ByVal sender As Object, ByVal e As CommandEventArgs)

    Public Class CommandEventArgs
        Inherits EventArgs

        Public ReadOnly Property Command As CommandBase

        Public Sub New(ByVal command As CommandBase)
            Me.Command = command
        End Sub
    End Class

    ' Comando de la cinta; cada cambio visible avisa a la cinta para que se vuelva a dibujar
    Public MustInherit Class CommandBase
        Inherits ElementoJanus

        Private mTexto As String = ""
        Private mImagen As Image
        Private mIcono As Icon
        Private mHabilitado As Boolean = True
        Private mVisible As Boolean = True
        Private mTamaño As CommandSizeStyle

        Public Event Click As CommandEventHandler

        Public Property Key As String
        Public Property Name As String
        Public Property Tag As Object
        Public Property KeyTip As String
        Public Property Shortcut As Shortcut
        Public Property Style As CommandStyle
        Public ReadOnly Property SuperTipSettings As New SuperTipSettings

        Protected Sub New(ByVal key As String, ByVal text As String)
            Me.Key = key
            mTexto = text
        End Sub

        Public Property Text As String
            Get
                Return mTexto
            End Get
            Set(ByVal value As String)
                mTexto = value
                Cambio()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return mImagen
            End Get
            Set(ByVal value As Image)
                mImagen = value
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

        Public Property Enabled As Boolean
            Get
                Return mHabilitado
            End Get
            Set(ByVal value As Boolean)
                mHabilitado = value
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

        Public Property SizeStyle As CommandSizeStyle
            Get
                Return mTamaño
            End Get
            Set(ByVal value As CommandSizeStyle)
                mTamaño = value
                Cambio()
            End Set
        End Property

        Friend Sub Disparar(ByVal e As CommandEventArgs)
            RaiseEvent Click(Me, e)
        End Sub
    End Class

    Public Class ButtonCommand
        Inherits CommandBase

        Public Sub New(Optional ByVal key As String = "", Optional ByVal text As String = "")
            MyBase.New(key, text)
        End Sub
    End Class

    Public Class DropDownCommand
        Inherits CommandBase

        Public ReadOnly Property Commands As ColeccionJanus(Of CommandBase)

        Public Sub New(Optional ByVal key As String = "", Optional ByVal text As String = "")
            MyBase.New(key, text)
            Commands = New ColeccionJanus(Of CommandBase)(Me, AddressOf Cambio)
        End Sub
    End Class

    Public Class SeparatorCommand
        Inherits CommandBase

        Public Sub New()
            MyBase.New("", "")
        End Sub
    End Class

    Public Class RibbonGroup
        Inherits ElementoJanus

        Private mTexto As String = ""

        Public Property Key As String
        Public Property Name As String
        Public Property ImageKey As String
        Public ReadOnly Property Commands As ColeccionJanus(Of CommandBase)
        Public ReadOnly Property ForegroundStyle As EstiloFormato
        Public ReadOnly Property SuperTipSettings As New SuperTipSettings
        Public ReadOnly Property DialogButtonSuperTipSettings As New SuperTipSettings

        Public Sub New()
            Commands = New ColeccionJanus(Of CommandBase)(Me, AddressOf Cambio)
            ForegroundStyle = New EstiloFormato(AddressOf Cambio)
        End Sub

        Public Property Text As String
            Get
                Return mTexto
            End Get
            Set(ByVal value As String)
                mTexto = value
                Cambio()
            End Set
        End Property
    End Class

    Public Class RibbonTab
        Inherits ElementoJanus

        Private mTexto As String = ""

        Public Property Key As String
        Public Property Name As String
        Public Property KeyTip As String
        Public ReadOnly Property Groups As ColeccionJanus(Of RibbonGroup)
        Public ReadOnly Property ForegroundStyle As EstiloFormato

        Public Sub New()
            Groups = New ColeccionJanus(Of RibbonGroup)(Me, AddressOf Cambio)
            ForegroundStyle = New EstiloFormato(AddressOf Cambio)
        End Sub

        Public Property Text As String
            Get
                Return mTexto
            End Get
            Set(ByVal value As String)
                mTexto = value
                Cambio()
            End Set
        End Property
    End Class

    ' Menú del botón de control: comandos de la izquierda y de abajo
    Public Class MenuControlBox
        Public ReadOnly Property LeftCommands As ColeccionJanus(Of CommandBase)
        Public ReadOnly Property BottomCommands As ColeccionJanus(Of CommandBase)
        Public ReadOnly Property SuperTipSettings As New SuperTipSettings
        Public Property LeftPanelWidth As Integer
        Public Property KeyTip As String

        Friend Sub New(ByVal cinta As Ribbon, ByVal avisar As Action)
            LeftCommands = New ColeccionJanus(Of CommandBase)(cinta, avisar)
            BottomCommands = New ColeccionJanus(Of CommandBase)(cinta, avisar)
        End Sub
    End Class

    ' La cinta: el menú de control, los comandos de acceso rápido, un botón por pestaña y los
    ' comandos de los grupos de la pestaña elegida. Se vuelve a armar cuando algo cambia.
    Public Class Ribbon
        Inherits ToolStrip
        Implements ISupportInitialize

        Private mPestaña As RibbonTab
        Private mEnCola As Boolean

        Public Event CommandClick As CommandEventHandler

        Public ReadOnly Property Tabs As ColeccionJanus(Of RibbonTab)
        Public ReadOnly Property QuickAccessCommands As ColeccionJanus(Of CommandBase)
        Public ReadOnly Property ControlBoxMenu As MenuControlBox
        Public ReadOnly Property SuperTipComponent As New Common.JanusSuperTip
        Public Property ControlBoxIcon As Icon
        Public Property Office2007ColorScheme As Office2007ColorScheme
        Public Property Office2007CustomColor As Color
        Public Property ShowShortcutInToolTips As Boolean
        Public Property TitleBarFont As Font
        Public Property ItemRows As Integer

        Public Sub New()
            MyBase.New()
            Tabs = New ColeccionJanus(Of RibbonTab)(Me, AddressOf Avisar)
            QuickAccessCommands = New ColeccionJanus(Of CommandBase)(Me, AddressOf Avisar)
            ControlBoxMenu = New MenuControlBox(Me, AddressOf Avisar)
            GripStyle = ToolStripGripStyle.Hidden
            LayoutStyle = ToolStripLayoutStyle.Flow
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' Los cambios se juntan y la cinta se arma una vez en el siguiente ciclo de mensajes
        Private Sub Avisar()
            If mEnCola OrElse Not IsHandleCreated Then Exit Sub
            mEnCola = True
            BeginInvoke(New MethodInvoker(AddressOf Reconstruir))
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            Reconstruir()
        End Sub

        Private Sub Reconstruir()
            mEnCola = False
            SuspendLayout()
            Items.Clear()
            With ControlBoxMenu
                If .LeftCommands.Count + .BottomCommands.Count > 0 Then
                    Dim lMenu As New ToolStripDropDownButton("Menú", If(ControlBoxIcon Is Nothing, Nothing, ControlBoxIcon.ToBitmap()))
                    AgregarComandos(lMenu.DropDownItems, .LeftCommands, True)
                    If .BottomCommands.Count > 0 Then lMenu.DropDownItems.Add(New ToolStripSeparator)
                    AgregarComandos(lMenu.DropDownItems, .BottomCommands, True)
                    Items.Add(lMenu)
                End If
            End With
            AgregarComandos(Items, QuickAccessCommands, False)
            If Not Tabs.Contains(mPestaña) Then mPestaña = Tabs.FirstOrDefault()
            Items.Add(New ToolStripSeparator)
            For Each lTab As RibbonTab In Tabs
                Dim lBoton As New ToolStripButton(lTab.Text) With {.Checked = lTab Is mPestaña, .Tag = lTab}
                lTab.ForegroundStyle.Aplicar(lBoton)
                AddHandler lBoton.Click, AddressOf ElegirPestaña
                Items.Add(lBoton)
            Next
            If mPestaña IsNot Nothing Then
                For Each lGrupo As RibbonGroup In mPestaña.Groups
                    Items.Add(New ToolStripSeparator)
                    If lGrupo.Text.Trim <> "" Then
                        Dim lEtiqueta As New ToolStripLabel(lGrupo.Text.Trim)
                        lGrupo.ForegroundStyle.Aplicar(lEtiqueta)
                        Items.Add(lEtiqueta)
                    End If
                    AgregarComandos(Items, lGrupo.Commands, False)
                Next
            End If
            ResumeLayout()
        End Sub

        Private Sub AgregarComandos(ByVal destino As ToolStripItemCollection, ByVal comandos As IEnumerable(Of CommandBase), ByVal enMenu As Boolean)
            For Each lComando As CommandBase In comandos
                destino.Add(CrearElemento(lComando, enMenu))
            Next
        End Sub

        ' Botón (o elemento de menú) que muestra un comando; un DropDownCommand lleva sus comandos dentro
        Private Function CrearElemento(ByVal comando As CommandBase, ByVal enMenu As Boolean) As ToolStripItem
            If TypeOf comando Is SeparatorCommand Then Return New ToolStripSeparator
            Dim lElemento As ToolStripItem
            If TypeOf comando Is DropDownCommand Then
                Dim lLista As ToolStripDropDownItem = If(enMenu, New ToolStripMenuItem, CType(New ToolStripDropDownButton, ToolStripDropDownItem))
                AgregarComandos(lLista.DropDownItems, CType(comando, DropDownCommand).Commands, True)
                lElemento = lLista
            Else
                lElemento = If(enMenu, New ToolStripMenuItem, CType(New ToolStripButton, ToolStripItem))
                AddHandler lElemento.Click, AddressOf ClickComando
            End If
            lElemento.Text = comando.Text
            lElemento.Tag = comando
            lElemento.Image = If(comando.Image, If(comando.Icon Is Nothing, Nothing, comando.Icon.ToBitmap()))
            lElemento.Enabled = comando.Enabled
            lElemento.Available = comando.Visible
            lElemento.TextImageRelation = If(enMenu OrElse comando.SizeStyle = CommandSizeStyle.Small, TextImageRelation.ImageBeforeText, TextImageRelation.ImageAboveText)
            If ShowShortcutInToolTips AndAlso comando.Shortcut <> Shortcut.None Then
                lElemento.ToolTipText = comando.Text.Trim & " (" & TypeDescriptor.GetConverter(GetType(Keys)).ConvertToString(CType(comando.Shortcut, Keys)) & ")"
            End If
            Return lElemento
        End Function

        Private Sub ElegirPestaña(ByVal sender As Object, ByVal e As EventArgs)
            mPestaña = CType(CType(sender, ToolStripItem).Tag, RibbonTab)
            Reconstruir()
        End Sub

        ' Un clic dispara el Click del comando y luego el CommandClick de la cinta
        Private Sub ClickComando(ByVal sender As Object, ByVal e As EventArgs)
            Dim lArgs As New CommandEventArgs(CType(CType(sender, ToolStripItem).Tag, CommandBase))
            lArgs.Command.Disparar(lArgs)
            RaiseEvent CommandClick(Me, lArgs)
        End Sub
    End Class

    ' Adorno de formulario al estilo Office: guarda el formulario y el color
    Public Class OfficeFormAdorner
        Inherits Component
        Implements ISupportInitialize

        Public Property Form As Form
        Public Property Office2007CustomColor As Color

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
