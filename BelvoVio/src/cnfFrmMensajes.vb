''' <summary>
''' Shows modal notices and questions, drawn from a fixed table of coded messages, from text the
''' caller supplies, or from an exception. The constructor fills the table once per instance and
''' fixes the top of the button row. The coded and free-text overloads then set the label text,
''' picture and banner, hide the buttons, show and place only the buttons of the chosen set, pick
''' the one that starts with focus, and call ShowDialog. Click handlers and letter shortcuts assign
''' DialogResult and close the form, and those two overloads return that value once the modal loop
''' ends. Button-less notices rely on Timer1 to close themselves.
''' </summary>
Public Class cnfFrmMensajes

    ''' <summary>
    ''' Top edge of the button row, computed once in the constructor from the form height and shared
    ''' by every layout.
    ''' </summary>
    Private lTopBotones As Short
    ''' <summary>
    ''' Milliseconds a button-less notice stays open. It is assigned to Timer1 just before each
    ''' SinBotones display.
    ''' </summary>
    Private Const lIntervaloTemporizador As Integer = 2000
    ''' <summary>
    ''' Message table, filled once per instance by the constructor and searched by code.
    ''' </summary>
    Private lListaMensajes As List(Of Mensajes)

    ''' <summary>
    ''' Immutable row of the message table: code, text, button set and icon, all set once by the
    ''' constructor.
    ''' </summary>
    Private Class Mensajes
        Private Pcodigo As Integer
        Private Pmensaje As String
        Private Pbotones As tipoBotones
        Private Picono As tipoIcono

        Friend Sub New(ByVal codigo As Integer, ByVal mensaje As String, ByVal botones As tipoBotones, ByVal icono As tipoIcono)
            Pcodigo = codigo
            Pmensaje = mensaje
            Pbotones = botones
            Picono = icono
        End Sub

        ''' <summary>
        ''' The lookup in mensaje(Integer) compares only this property. The text, button set and
        ''' icon are read only after a match and never help find an entry, so two entries may share
        ''' every other value as long as their codes differ.
        ''' </summary>
        Friend ReadOnly Property prCodigo() As Integer
            Get
                Return Pcodigo
            End Get
        End Property

        ''' <summary>
        ''' mensaje(Integer) copies this text straight into lblMensaje with nothing added. An entry
        ''' such as code 20, whose text ends in a colon, therefore appears exactly as stored, and
        ''' that overload does not display any value meant to follow it.
        ''' </summary>
        Friend ReadOnly Property prMensaje() As String
            Get
                Return Pmensaje
            End Get
        End Property

        ''' <summary>
        ''' The coded overload copies this into a local and branches on it. A value matching none of
        ''' its Case labels would skip every ShowDialog call, and the method would return the
        ''' DialogResult the instance already holds without displaying anything.
        ''' </summary>
        Friend ReadOnly Property prBoton() As tipoBotones
            Get
                Return Pbotones
            End Get
        End Property

        ''' <summary>
        ''' In the coded overload only tipoInfomacion, tipoPregunta and tipoExclamacion get a
        ''' picture and banner of their own. Every other value, tipoError included, shares that
        ''' overload's Case Else branch.
        ''' </summary>
        Friend ReadOnly Property prIcono() As tipoIcono
            Get
                Return Picono
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Button sets. SinBotones shows none and closes on the timer. AbortRetryIgnore uses
    ''' btnCancelar for abort. IntActCancel relabels btnSi and btnNo. Every other set returns the
    ''' DialogResult of the button it shows.
    ''' </summary>
    Friend Enum tipoBotones
        ''' <summary>
        ''' This is value 0, so a tipoBotones variable that was never assigned means SinBotones. It
        ''' is the only set for which the coded and free-text overloads start Timer1. Every button
        ''' stays hidden, so Escape is the only key that can end the notice before the timer does.
        ''' </summary>
        SinBotones = 0
        OK = 1
        OKCancel = 2
        YesNoCancel = 3
        AbortRetryIgnore = 4
        RetryCancel = 5
        YesNo = 6
        ''' <summary>
        ''' Laid out exactly like YesNoCancel, at the quarter-width positions with the same tab
        ''' order and Cancel focused, and it returns Yes, No or Cancel in the same way. Only the
        ''' captions and images of the first two buttons differ.
        ''' </summary>
        IntActCancel = 7
    End Enum

    ''' <summary>
    ''' Each icon kind selects both the picture beside the footer and the banner image behind the
    ''' text.
    ''' </summary>
    Friend Enum tipoIcono
        ''' <summary>
        ''' This is value 0, so a tipoIcono variable that was never assigned means tipoError. The
        ''' coded and free-text overloads draw it differently, so the same value produces a
        ''' different picture depending on which overload the caller uses.
        ''' </summary>
        tipoError = 0
        tipoExclamacion = 1
        tipoInfomacion = 2
        tipoPregunta = 3
    End Enum

    ''' <summary>
    ''' Each instance builds its own table. Any failure surfaces as a single exception that keeps
    ''' the original as its inner exception.
    ''' </summary>
    Public Sub New()
        Try
            ' Llamada necesaria para el diseñador.
            InitializeComponent()
            lListaMensajes = New List(Of Mensajes)()
            ' This must follow the list creation above, or the first Add runs against Nothing.
            agregarMensajes()
            ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
            lblMensaje.Text = ""
            ' With the borderless form's 198-pixel client height, 198 - 53 = 145, the same top the
            ' designer gives every button. Each layout branch reuses this one value. If the form
            ' height changes, the 53 offset has to change with it or the button row moves off the
            ' bottom strip.
            lTopBotones = Me.Height - 53
        Catch ex As Exception
            ' The wrapper carries only this fixed text. The actual cause is reachable only through
            ' InnerException. An example is an OverflowException from narrowing Me.Height - 53
            ' into the Short field if that result fell outside the Short range.
            Throw New Exception("Error al tratar de instanciar el formulario de mensajes", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Coded overload. It looks up codigoMensaje in the table, applies that entry's icon, banner
    ''' and button set, shows the form modally and returns the result. It blocks until the form
    ''' closes; SinBotones entries return after about two seconds.
    ''' </summary>
    Friend Overloads Function mensaje(ByVal codigoMensaje As Integer) As Windows.Forms.DialogResult
        ' StartPosition only governs where the form is placed when it is shown. It is therefore
        ' set here, before any of the ShowDialog calls below, and it is set again on every call to
        ' this overload.
        Try
            StartPosition = Windows.Forms.FormStartPosition.CenterScreen
            ' Stays Nothing when no entry carries the requested code. That Nothing is what selects
            ' the fallback notice at the end of this method instead of any table layout.
            Dim itemMensaje As Mensajes = Nothing
            ' Linear search where the first match wins. Codes in the table are unique, so entry
            ' order does not matter, but a repeated code would make the later entry unreachable.
            For index As Integer = 0 To lListaMensajes.Count - 1
                ' The codes run from 1 to 266 in the order they were added, so the entry for code
                ' n sits at index n - 1. Code 46 is found at index 45 after 46 comparisons. A code
                ' such as 0, a negative number or 267 compares against all 266 entries and leaves
                ' itemMensaje Nothing.
                If lListaMensajes.Item(index).prCodigo = codigoMensaje Then
                    itemMensaje = lListaMensajes.Item(index)
                    Exit For
                End If
            Next
            ' Worked case: mensaje(46) lands here with the question icon and the YesNo set. It
            ' shows the help picture and the question banner, and places Si at 148 and No at 419
            ' for the width used above. No holds focus, so Enter right after opening returns No,
            ' and clicking Si or pressing S returns Yes.
            If itemMensaje IsNot Nothing Then
                With itemMensaje
                    lblMensaje.Text = .prMensaje
                    ' Picture and banner are chosen together from the entry's icon. The three
                    ' named cases replace both images on every call. The Case Else branch changes
                    ' only the picture's visibility and the banner, and leaves picIcono.Image as
                    ' it was.
                    Select Case .prIcono
                        Case tipoIcono.tipoInfomacion
                            picIcono.Image = My.Resources._1258768524_Cute_Ball___Info
                            lblMensaje.Appearance.ImageBackground = My.Resources.BannerMensajeDeInformacion
                        Case tipoIcono.tipoPregunta
                            picIcono.Image = My.Resources._1258768274_Adobe_Help_Center
                            lblMensaje.Appearance.ImageBackground = My.Resources.BannerMensajeDePregunta
                        Case tipoIcono.tipoExclamacion
                            picIcono.Image = My.Resources._1258768336_alert
                            lblMensaje.Appearance.ImageBackground = My.Resources.BannerMensajeDeAlerta
                        ' tipoError lands here in the coded path. The picture is hidden and the
                        ' general banner is used instead of the red error box.
                        Case Else
                            picIcono.Visible = False
                            lblMensaje.Appearance.ImageBackground = My.Resources.BannerMensajeGeneral
                    End Select
                    Dim boton As tipoBotones = .prBoton
                    ' All six buttons start hidden so that only the chosen set appears. The
                    ' KeyDown shortcuts test Visible, so this step also decides which letter keys
                    ' respond.
                    btnCancelar.Visible = False
                    btnSi.Visible = False
                    btnNo.Visible = False
                    btnIgnorar.Visible = False
                    btnOk.Visible = False
                    btnReintentar.Visible = False

                    ' Captions and images are restored on every call because IntActCancel relabels
                    ' btnSi and btnNo. A form closed after ShowDialog is hidden rather than
                    ' disposed, so a reused instance would otherwise still show "Integrar" and
                    ' "Actualizar".
                    btnSi.Text = "Si"
                    btnNo.Text = "No"
                    btnNo.Image = My.Resources._1258767532_no
                    btnSi.Image = My.Resources._1258767232_clean

                    ' Every branch follows one pattern: make the set's buttons visible, move each
                    ' onto the row at lTopBotones, choose the button that starts with focus, then
                    ' call ShowDialog. ShowDialog blocks until a click handler, a shortcut key or
                    ' Timer1 closes the form, so nothing after this Select Case runs while the
                    ' dialog is open.
                    Select Case boton
                        Case tipoBotones.SinBotones
                            ' SinBotones notices close themselves. The Tick is handled by the
                            ' message loop that ShowDialog runs, so the 2000 ms set here before
                            ' the call is the interval that applies, not the designer's 10.
                            Timer1.Enabled = True
                            Timer1.Interval = lIntervaloTemporizador
                            Timer1.Start()
                            ' The modal loop started here returns when Timer1_Tick calls Close.
                            ' Every button is hidden in this set, so each letter shortcut finds
                            ' its button invisible. Escape is the only key that ends the notice
                            ' before the two seconds are up.
                            ShowDialog()
                            ' Stopping once ShowDialog returns means a later call with buttons on
                            ' this same instance cannot be closed by a leftover tick.
                            Timer1.Stop()
                        Case tipoBotones.OK
                            ' In VB "/" is floating-point division, and assigning the result to an
                            ' Integer rounds half to even. With Width 677 and a 110-wide button,
                            ' 338.5 - 55 = 283.5 becomes 284. Integer division with "\" would give
                            ' 338 - 55 = 283, one pixel further left.
                            Dim left As Integer = (Width / 2) - (btnOk.Width / 2)
                            ' lTopBotones is a Short, and it is widened here to Integer for
                            ' Drawing.Point. Every branch uses this same top, so the button sets
                            ' differ only in their horizontal positions and in which buttons they
                            ' show.
                            Dim top As Integer = (lTopBotones)
                            btnOk.Visible = True
                            btnOk.Location = New Drawing.Point(left, top)
                            ' Focus() has no effect on a control whose form is not shown yet,
                            ' because the control cannot take focus. ActiveControl on the next
                            ' line sets the button that has focus when the dialog opens.
                            btnOk.Focus()
                            Me.ActiveControl = btnOk
                            ' OK is the only visible button, so clicking it or pressing O yields
                            ' OK. Escape is the only other key this form handles that closes it.
                            ShowDialog()
                        Case tipoBotones.AbortRetryIgnore
                            btnCancelar.Visible = True
                            ' Three-button sets use a quarter of the width. For Width 677: right
                            ' 338.5 + 169.25 - 55 = 452.75, rounded to 453; centre 284; left 338.5
                            ' - 169.25 - 55 = 114.25, rounded to 114. btnCancelar takes the abort
                            ' slot here, so choosing abort returns DialogResult.Cancel and
                            ' responds to the C key.
                            Dim left As Integer = (Width / 2) + (Width / 4) - (btnCancelar.Width / 2)
                            Dim top As Integer = (lTopBotones)
                            btnCancelar.Location = New Drawing.Point(left, top)

                            btnReintentar.Visible = True
                            ' Retry sits exactly in the centre, using the same half-width formula
                            ' as the single OK button, so for the width used above it lands at 284
                            ' between the other two.
                            left = (Width / 2) - (btnReintentar.Width / 2)
                            top = (lTopBotones)
                            btnReintentar.Location = New Drawing.Point(left, top)

                            btnIgnorar.Visible = True
                            left = (Width / 2) - (Width / 4) - (btnIgnorar.Width / 2)
                            top = (lTopBotones)
                            btnIgnorar.Location = New Drawing.Point(left, top)
                            btnReintentar.Focus()

                            ' Retry, in the centre, gets initial focus, so Enter right after
                            ' opening answers Retry.
                            Me.ActiveControl = btnReintentar
                            ShowDialog()
                        Case tipoBotones.OKCancel
                            btnOk.Visible = True
                            ' Two-button sets place their centres a fifth of the width either side
                            ' of the middle. For Width 677 that is 338.5 - 135.4 - 55 = 148.1,
                            ' which rounds to 148, and 338.5 + 135.4 - 55 = 418.9, which rounds to
                            ' 419. The result is a 161-pixel gap between x 258 and x 419.
                            Dim left As Integer = (Width / 2) - (Width / 5) - (btnOk.Width / 2)
                            Dim top As Integer = (lTopBotones)
                            btnOk.Location = New Drawing.Point(left, top)

                            btnCancelar.Visible = True
                            ' This mirrors OK's formula with +Width/5 instead of -Width/5. The two
                            ' buttons therefore sit symmetrically about the centre of the form,
                            ' and changing the divisor moves both of them by the same amount.
                            left = (Width / 2) + (Width / 5) - (btnCancelar.Width / 2)
                            top = (lTopBotones)
                            btnCancelar.Location = New Drawing.Point(left, top)
                            btnCancelar.Focus()
                            ' Cancel gets initial focus, so Enter right after opening does not
                            ' confirm the action.
                            Me.ActiveControl = btnCancelar
                            ShowDialog()
                        ' Uses the same fifth-of-width positions as OKCancel, 148 and 419 for
                        ' Width 677, with Retry on the left. Unlike OKCancel, Retry rather than
                        ' Cancel starts with focus, so Enter right after opening answers Retry.
                        Case tipoBotones.RetryCancel
                            btnReintentar.Visible = True
                            Dim left As Integer = (Width / 2) - (Width / 5) - (btnReintentar.Width / 2)
                            Dim top As Integer = (lTopBotones)
                            btnReintentar.Location = New Drawing.Point(left, top)

                            btnCancelar.Visible = True
                            left = (Width / 2) + (Width / 5) - (btnCancelar.Width / 2)
                            top = (lTopBotones)
                            btnCancelar.Location = New Drawing.Point(left, top)
                            btnReintentar.Focus()
                            Me.ActiveControl = btnReintentar
                            ShowDialog()
                        ' Uses the fifth-of-width positions as well: Si on the left and No on the
                        ' right. No TabIndex is assigned in this branch, so the tab order comes
                        ' from the designer or from an earlier three-button layout on this
                        ' instance.
                        Case tipoBotones.YesNo
                            btnSi.Visible = True
                            Dim left As Integer = (Width / 2) - (Width / 5) - (btnSi.Width / 2)
                            Dim top As Integer = (lTopBotones)
                            btnSi.Location = New Drawing.Point(left, top)

                            btnNo.Visible = True
                            left = (Width / 2) + (Width / 5) - (btnNo.Width / 2)
                            top = (lTopBotones)
                            btnNo.Location = New Drawing.Point(left, top)
                            Me.ActiveControl = btnCancelar
                            btnNo.Focus()
                            ' The last ActiveControl assignment wins, so No has focus when the
                            ' dialog opens.
                            Me.ActiveControl = btnNo
                            ShowDialog()
                        Case tipoBotones.YesNoCancel
                            btnSi.Visible = True
                            ' Same quarter-width spacing as above: Si at 114, No at 284, Cancelar
                            ' at 453. TabIndex 0, 1, 2 makes Tab move left to right. These indexes
                            ' stay on the instance after the call.
                            Dim left As Integer = (Width / 2) - (Width / 4) - (btnSi.Width / 2)
                            Dim top As Integer = (lTopBotones)
                            btnSi.Location = New Drawing.Point(left, top)
                            btnSi.TabIndex = 0

                            btnNo.Visible = True
                            left = (Width / 2) - (btnNo.Width / 2)
                            top = (lTopBotones)
                            btnNo.Location = New Drawing.Point(left, top)
                            btnNo.TabIndex = 1

                            btnCancelar.Visible = True
                            left = (Width / 2) + (Width / 4) - (btnCancelar.Width / 2)
                            top = (lTopBotones)
                            btnCancelar.Location = New Drawing.Point(left, top)
                            btnCancelar.TabIndex = 2

                            ' Cancel gets initial focus. Si and No have to be chosen by click, Tab
                            ' or the S and N keys.
                            btnCancelar.Focus()
                            Me.ActiveControl = btnCancelar
                            ShowDialog()

                        ' IntActCancel reuses btnSi and btnNo under new captions. Callers read Yes
                        ' as "Integrar" and No as "Actualizar", and the S and N keys still trigger
                        ' them.
                        Case tipoBotones.IntActCancel
                            btnSi.Visible = True
                            Dim left As Integer = (Width / 2) - (Width / 4) - (btnSi.Width / 2)
                            Dim top As Integer = (lTopBotones)
                            btnSi.Location = New Drawing.Point(left, top)
                            btnSi.TabIndex = 0
                            btnSi.Text = "Integrar"
                            btnSi.Image = My.Resources.edit_add

                            btnNo.Visible = True
                            left = (Width / 2) - (btnNo.Width / 2)
                            top = (lTopBotones)
                            btnNo.Location = New Drawing.Point(left, top)
                            btnNo.TabIndex = 1
                            btnNo.Text = "Actualizar"
                            btnNo.Image = My.Resources.update

                            btnCancelar.Visible = True
                            left = (Width / 2) + (Width / 4) - (btnCancelar.Width / 2)
                            top = (lTopBotones)
                            btnCancelar.Location = New Drawing.Point(left, top)
                            btnCancelar.TabIndex = 2

                            btnCancelar.Focus()
                            Me.ActiveControl = btnCancelar
                            ShowDialog()
                    End Select
                End With
            Else
                ' An unknown code does not throw. It falls back to this notice with a single
                ' centred OK button. The icon and banner are not set on this path, so they stay as
                ' the designer or an earlier call on this instance left them.
                lblMensaje.Text = "No se encontró el código de mensaje proporcionado"
                ' Only the other five buttons are hidden here. btnOk is made visible just below,
                ' so the fallback shows a single button whatever set an earlier call on this
                ' instance displayed.
                btnCancelar.Visible = False
                btnSi.Visible = False
                btnNo.Visible = False
                btnIgnorar.Visible = False
                btnReintentar.Visible = False
                ' The same centring formula as the OK set, so for the width used above the button
                ' lands at 284.
                Dim left As Integer = (Width / 2) - (btnOk.Width / 2)
                Dim top As Integer = (lTopBotones)
                btnOk.Visible = True
                btnOk.Location = New Drawing.Point(left, top)
                btnOk.Focus()
                Me.ActiveControl = btnOk
                ' With OK the only visible button, clicking it or pressing O returns OK, and a
                ' caller expecting Yes or No from the code it passed receives neither.
                ShowDialog()
            End If
            ' This is the value set by a button handler or the KeyDown handler, read after the
            ' modal loop ends. Callers compare it with Yes, No, Cancel, OK, Retry or Ignore
            ' according to the button set of the entry.
            Return DialogResult
        Catch ex As Exception
            ' ShowDialog raises an exception when the form is already visible, so this method must
            ' not be called on an instance that is currently shown. That failure, like any other
            ' in the method, reaches the caller under this fixed message, with the original kept
            ' as InnerException.
            Throw New Exception("Error al tratar de mandar el mensaje del sistema", ex)
        End Try
    End Function

    ''' <summary>
    ''' Error overload: no button is made visible and no timer is started. Every letter shortcut
    ''' therefore finds its button hidden, and only Escape closes the dialog. The function has no
    ''' Return, so it always yields the default DialogResult.None, and callers cannot branch on it.
    ''' </summary>
    Friend Overloads Function mensaje(ByVal excepcion As Exception) As Windows.Forms.DialogResult
        ' Unlike the other two overloads, this one does not set StartPosition, so the dialog is
        ' placed according to whatever value the form already holds.
        Try
            ' ToString shows the exception type, message and stack trace, so the banner can carry
            ' long text. A Nothing argument fails here and reaches the caller wrapped in the
            ' exception below.
            lblMensaje.Text = excepcion.ToString
            ' Both the picture and the banner are fixed here, whatever the type of the exception.
            ' picIcono.Visible is not assigned, so the picture appears only if the control is
            ' currently visible.
            picIcono.Image = My.Resources.Close_Box_Red
            btnCancelar.Visible = False
            btnSi.Visible = False
            btnNo.Visible = False
            btnIgnorar.Visible = False
            btnOk.Visible = False
            btnReintentar.Visible = False

            btnSi.Text = "Si"
            btnNo.Text = "No"
            btnNo.Image = My.Resources._1258767532_no
            btnSi.Image = My.Resources._1258767232_clean
            lblMensaje.Appearance.ImageBackground = My.Resources.BannerMensajeDeError2
            ShowDialog()
            Close()
        Catch ex As Exception
            Throw New Exception("Error al tratar de mandar el mensaje de error", ex)
        End Try
    End Function

    ''' <summary>
    ''' Free-text overload. It follows the coded path but takes the text, button set and icon from
    ''' the caller. Here tipoError maps to the red box and the error banner.
    ''' </summary>
    Friend Overloads Function mensaje(ByVal sMensaje As String, ByVal botones As tipoBotones, ByVal icono As tipoIcono) As Windows.Forms.DialogResult
        Try
            StartPosition = Windows.Forms.FormStartPosition.CenterScreen
            ' The text comes only from the caller, and the message table is not consulted. Codes
            ' play no part in this overload, and a string that matches a table entry shows that
            ' entry's text with the caller's icon and buttons, not the entry's.
            lblMensaje.Text = sMensaje
            ' An icon value outside the four cases leaves the picture and banner as they were.
            Select Case icono
                Case tipoIcono.tipoInfomacion
                    picIcono.Image = My.Resources._1258768524_Cute_Ball___Info
                    lblMensaje.Appearance.ImageBackground = My.Resources.BannerMensajeDeInformacion
                Case tipoIcono.tipoPregunta
                    picIcono.Image = My.Resources._1258768274_Adobe_Help_Center
                    lblMensaje.Appearance.ImageBackground = My.Resources.BannerMensajeDePregunta
                Case tipoIcono.tipoExclamacion
                    picIcono.Image = My.Resources._1258768336_alert
                    lblMensaje.Appearance.ImageBackground = My.Resources.BannerMensajeDeAlerta
                Case tipoIcono.tipoError
                    picIcono.Image = My.Resources.Close_Box_Red
                    lblMensaje.Appearance.ImageBackground = My.Resources.BannerMensajeDeError2
            End Select
            botones = botones
            ' All six buttons are hidden first, as in the coded path, so buttons left visible by
            ' an earlier call on this instance do not appear beside the new set.
            btnCancelar.Visible = False
            btnSi.Visible = False
            btnNo.Visible = False
            btnIgnorar.Visible = False
            btnOk.Visible = False
            btnReintentar.Visible = False

            btnSi.Text = "Si"
            btnNo.Text = "No"
            btnNo.Image = My.Resources._1258767532_no
            btnSi.Image = My.Resources._1258767232_clean

            ' A botones value outside the enum shows no buttons and starts no timer, so only
            ' Escape closes the form.
            Select Case botones
                Case tipoBotones.SinBotones
                    Timer1.Enabled = True
                    Timer1.Interval = lIntervaloTemporizador
                    Timer1.Start()
                    ' The same timer sequence as the coded path. The notice closes after
                    ' lIntervaloTemporizador, 2000 ms, and the Stop on the next line runs once
                    ' ShowDialog returns.
                    ShowDialog()
                    Timer1.Stop()
                ' This branch sets neither ActiveControl nor Focus. Unlike the coded OK set, it
                ' therefore does not choose which control holds focus when the dialog opens; that
                ' is left to the form's existing state.
                Case tipoBotones.OK
                    Dim left As Integer = (Width / 2) - (btnOk.Width / 2)
                    Dim top As Integer = (lTopBotones)
                    btnOk.Visible = True
                    btnOk.Location = New Drawing.Point(left, top)
                    ShowDialog()
                ' Positions match the coded AbortRetryIgnore set: Cancelar at 453, Retry at 284
                ' and Ignore at 114 for Width 677. There are no Focus calls here. The
                ' ActiveControl assignment alone decides that Retry starts with focus.
                Case tipoBotones.AbortRetryIgnore
                    btnCancelar.Visible = True
                    Dim left As Integer = (Width / 2) + (Width / 4) - (btnCancelar.Width / 2)
                    Dim top As Integer = (lTopBotones)
                    btnCancelar.Location = New Drawing.Point(left, top)
                    btnReintentar.Visible = True
                    left = (Width / 2) - (btnReintentar.Width / 2)
                    top = (lTopBotones)
                    btnReintentar.Location = New Drawing.Point(left, top)
                    ' This is assigned before btnIgnorar is shown. The order does not matter,
                    ' because nothing changes ActiveControl again before ShowDialog.
                    Me.ActiveControl = btnReintentar
                    btnIgnorar.Visible = True
                    left = (Width / 2) - (Width / 4) - (btnIgnorar.Width / 2)
                    top = (lTopBotones)
                    btnIgnorar.Location = New Drawing.Point(left, top)
                    ShowDialog()
                Case tipoBotones.OKCancel
                    btnOk.Visible = True
                    Dim left As Integer = (Width / 2) - (Width / 5) - (btnOk.Width / 2)
                    Dim top As Integer = (lTopBotones)
                    btnOk.Location = New Drawing.Point(left, top)
                    btnCancelar.Visible = True
                    left = (Width / 2) + (Width / 5) - (btnCancelar.Width / 2)
                    top = (lTopBotones)
                    btnCancelar.Location = New Drawing.Point(left, top)

                    ' OK and Cancel both show, and Cancel has initial focus so Enter does not
                    ' confirm.
                    Me.ActiveControl = btnCancelar
                    ShowDialog()
                ' The same 148 and 419 positions as OKCancel, with Retry on the left and set as
                ' ActiveControl before Cancel is even made visible.
                Case tipoBotones.RetryCancel
                    btnReintentar.Visible = True
                    Dim left As Integer = (Width / 2) - (Width / 5) - (btnReintentar.Width / 2)
                    Dim top As Integer = (lTopBotones)
                    btnReintentar.Location = New Drawing.Point(left, top)
                    Me.ActiveControl = btnReintentar
                    btnCancelar.Visible = True
                    left = (Width / 2) + (Width / 5) - (btnCancelar.Width / 2)
                    top = (lTopBotones)
                    btnCancelar.Location = New Drawing.Point(left, top)
                    ShowDialog()
                ' No starts with focus, matching the coded YesNo set. As there, no TabIndex is
                ' assigned, so tabbing between Si and No follows whatever order the instance
                ' already has.
                Case tipoBotones.YesNo
                    btnSi.Visible = True
                    Dim left As Integer = (Width / 2) - (Width / 5) - (btnSi.Width / 2)
                    Dim top As Integer = (lTopBotones)
                    btnSi.Location = New Drawing.Point(left, top)
                    btnNo.Visible = True
                    left = (Width / 2) + (Width / 5) - (btnNo.Width / 2)
                    top = (lTopBotones)
                    btnNo.Location = New Drawing.Point(left, top)
                    Me.ActiveControl = btnNo
                    ShowDialog()
                ' Quarter-width spacing, with Si at 114, No at 284 and Cancel at 453 for Width
                ' 677. The TabIndex values 0, 1 and 2 make Tab move left to right, as in the coded
                ' branch.
                Case tipoBotones.YesNoCancel
                    btnSi.Visible = True
                    Dim left As Integer = (Width / 2) - (Width / 4) - (btnSi.Width / 2)
                    Dim top As Integer = (lTopBotones)
                    btnSi.Location = New Drawing.Point(left, top)
                    btnSi.TabIndex = 0
                    btnNo.Visible = True
                    left = (Width / 2) - (btnNo.Width / 2)
                    top = (lTopBotones)
                    btnNo.Location = New Drawing.Point(left, top)
                    btnNo.TabIndex = 1
                    btnCancelar.Visible = True
                    left = (Width / 2) + (Width / 4) - (btnCancelar.Width / 2)
                    top = (lTopBotones)
                    btnCancelar.Location = New Drawing.Point(left, top)
                    ' Cancel is focused first in the three-button sets, and the tab order runs
                    ' left to right.
                    Me.ActiveControl = btnCancelar
                    btnCancelar.TabIndex = 2
                    ShowDialog()
                ' Same positions and tab order as YesNoCancel just above. The captions and images
                ' set here stay on btnSi and btnNo until the reset near the top of the next call.
                Case tipoBotones.IntActCancel
                    btnSi.Visible = True
                    Dim left As Integer = (Width / 2) - (Width / 4) - (btnSi.Width / 2)
                    Dim top As Integer = (lTopBotones)
                    btnSi.Location = New Drawing.Point(left, top)
                    btnSi.TabIndex = 0
                    btnSi.Text = "Integrar"
                    btnSi.Image = My.Resources.edit_add
                    btnNo.Visible = True
                    left = (Width / 2) - (btnNo.Width / 2)
                    top = (lTopBotones)
                    btnNo.Location = New Drawing.Point(left, top)
                    btnNo.TabIndex = 1
                    btnNo.Text = "Actualizar"
                    btnNo.Image = My.Resources.update
                    btnCancelar.Visible = True
                    left = (Width / 2) + (Width / 4) - (btnCancelar.Width / 2)
                    top = (lTopBotones)
                    btnCancelar.Location = New Drawing.Point(left, top)
                    Me.ActiveControl = btnCancelar
                    btnCancelar.TabIndex = 2
                    ShowDialog()
            End Select

            ' The result is read only after the modal loop ends. If botones matched none of the
            ' Case labels, no ShowDialog call ran, and this returns the DialogResult the instance
            ' already holds without having displayed anything.
            Return DialogResult

        Catch ex As Exception
            ' This is the same fixed message the coded overload uses, so the wrapper alone does
            ' not tell which overload failed. The stack trace of the InnerException does.
            Throw New Exception("Error al tratar de mandar el mensaje del sistema", ex)
        End Try
    End Function

    ''' <summary>
    ''' Appends every predefined entry. The code is the key callers pass to mensaje(Integer), so a
    ''' new entry needs an unused code. The same wording under different codes is allowed, as with
    ''' 36 and 113, or 88 and 120. The button set decides whether the entry waits for an answer or
    ''' closes itself after two seconds.
    ''' </summary>
    Private Sub agregarMensajes()
        ' The Try wraps every Add, so a failure on any entry stops the table at that point. The
        ' constructor then catches the wrapped exception and wraps it once more.
        Try
            ' Entries are added in ascending code order, 1 to 266. Only the Add order sets each
            ' list index, so an entry inserted out of sequence would still be found, after a
            ' different number of comparisons.
            With lListaMensajes
                ' Codes start at 1. The lookup sets no lower bound of its own, but 0 or a negative
                ' code finds no entry and falls through to the fallback notice with a single OK
                ' button.
                .Add(New Mensajes(1, "Se presentó un problema inesperado al realizar la consulta, intente de nuevo", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(2, "El código de barras proporcionado ya fue asignado a otro producto", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(3, "Ya se encuentra registrado otro producto con esta descripción", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(4, "Información registrada satisfactoriamente", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(5, "Información actualizada satisfactoriamente", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(6, "No se han capturado departamentos", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(7, "No existe información necesaria para generar el reporte", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(8, "Ya se encuentra registrado otro cliente con este nombre", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(9, "El cliente no tiene saldo pendiente de pago", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(10, "El importe de pago debe ser mayor a cero", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(11, "El importe capturado es mayor al importe que se debe", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(12, "Abono registrado satisfactoriamente", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(13, "Ya se encuentra registrado otro proveedor con este nombre", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(14, "El proveedor no tiene compras registradas", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(15, "No existen productos registrados", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(16, "No existen clientes con ventas de crédito registradas o sin pagar", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(17, "No existen proveedores con compras registradas o sin pagar", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(18, "Producto no encontrado", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(19, "El importe capturado no es suficiente para cubrir el total de la venta", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                ' The text ends in a colon, and mensaje(Integer) appends nothing to it, so through
                ' that overload the notice shows the text exactly as written here.
                .Add(New Mensajes(20, "La venta ha sido registrada con el folio:", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(21, "No se ha capturado ningún producto", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(22, "No existen ventas pendientes registradas", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(23, "No se ha seleccionado ninguna venta", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(24, "La cantidad a devolver es mayor a la cantidad vendida", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(25, "La cantidad a devolver de todos los productos es 0", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(26, "La devolución ha sido registrada", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(27, "No existe información para generar la consulta", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(28, "No se ha capturado el costeo del producto", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(29, "El movimiento ha sido registrado", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(30, "No se ha seleccionado ninguna compra", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(31, "Las existencias están completas", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(32, "No se ha capturado proveedor para todos los productos", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(33, "Pedido(s) generado(s) satisfactoriamente", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                ' This entry pairs RetryCancel with the question icon. mensaje(34) therefore shows
                ' the question banner and waits for an answer, returning Retry or Cancel, with
                ' Retry focused when it opens.
                .Add(New Mensajes(34, "Es necesario capturar Cantidad, Precio Público y Precio Farmacia para cada producto", tipoBotones.RetryCancel, tipoIcono.tipoPregunta))
                .Add(New Mensajes(35, "Compra registrada satisfactoriamente", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                ' A YesNoCancel entry. mensaje(36) waits for Yes, No or Cancel, with Cancel
                ' focused, so pressing Enter at once gives Cancel rather than saving.
                .Add(New Mensajes(36, "¿Desea guardar la información?", tipoBotones.YesNoCancel, tipoIcono.tipoPregunta))
                .Add(New Mensajes(37, "¿Desea guardar los cambios?", tipoBotones.YesNoCancel, tipoIcono.tipoPregunta))
                .Add(New Mensajes(38, "Información incompleta, verifique por favor", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(39, "Falta capturar el código del producto", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(40, "Código de producto proporcionado no existe", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(41, "La venta fue incluida a la lista de ventas pendientes", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(42, "No existen formas de pago registradas, verifique con su distribuidor", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(43, "No existe configuración para impresión del ticket de venta, verifique con su distribuidor", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(44, "El total de la venta no ha sido cubierto", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(45, "No hay existencia suficiente para surtir la venta", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                ' A YesNo entry. No starts with focus, so Enter right after opening returns No,
                ' and the action goes ahead only on an explicit Si click or the S key.
                .Add(New Mensajes(46, "Si cambia el cliente se perderá la venta actual. ¿Desea continuar?", tipoBotones.YesNo, tipoIcono.tipoPregunta))
                .Add(New Mensajes(47, "No se han agregado productos a la venta", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(48, "¿Desea agregar la venta actual a la lista de ventas pendientes y continuar con la venta seleccionada?", tipoBotones.YesNoCancel, tipoIcono.tipoPregunta))
                .Add(New Mensajes(49, "Cliente con crédito limitado", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(50, "Cliente no registrado", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(51, "Gracias por su preferencia", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(52, "El cliente no tiene crédito disponible", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(53, "La venta excede el límite de crédito disponible", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(54, "La venta seleccionada ya ha sido devuelta totalmente", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(55, "Devolución registrada satisfactoriamente", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(56, "La cantidad que intenta devolver excede a la cantidad de la venta", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(57, "El producto que intenta devolver no se encuentra en la venta seleccionada", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(58, "El folio de venta porporcionado no existe", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(59, "Se presento un problema inesperado al realizar la devolución, intente de nuevo o verifique con su distribuidor", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(60, "El folio de la venta ha sido facturado", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(61, "No se han proporcionado los productos a devolver", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(62, "No es posible devolver más piezas de las que fueron vendidas", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(63, "Confirmación incorrecta del número telefónico, vuelva a capturarlo", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(64, "Proporcione el número de teléfono que desea recargar", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(65, "Saldo a favor aplicado satisfactoriamente", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(66, "Pago cancelado satisfactoriamente", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(67, "La recarga de tiempo aire fue éxitosa", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(68, "Proporcione el importe a pagar del servicio", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(69, "Proporcione la referencia", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(70, "Pago electrónico realizado satisfactoriamente", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(71, "Ajuste realizado satisfactoriamente", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(72, "Proporcione el importe", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(73, "Ingreso realizado satisfactoriamente", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(74, "Proporcione las observaciones", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(75, "Retiro realizado satisfactoriamente", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(76, "¿Desea registrar el pedido(s) ?", tipoBotones.YesNoCancel, tipoIcono.tipoPregunta))
                .Add(New Mensajes(77, "¿Desea registrar la Compra ?", tipoBotones.YesNoCancel, tipoIcono.tipoPregunta))
                .Add(New Mensajes(78, "El producto ya está capturado", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(79, "La compra seleccionada ya ha sido devuelta totalmente", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(80, "La cantidad que intenta devolver excede a la cantidad de la compra", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(81, "El producto que intenta devolver no se encuentra en la compra seleccionada", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(82, "El documento/factura proporcionado no existe", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(83, "El departamento porporcionado ya existe", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(84, "Falta capturar el departamento", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(85, "Falta capturar los días de inventario", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(86, "Rango de precios no válido", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(87, "Rango de fechas no válido", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(88, "Seleccione un departamento", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(89, "El pedido proporcionado no existe", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(90, "El pedido proporcionado ya está surtido", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(91, "Proporcione el rango de precios", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(92, "El documento proporcionado ya existe para el proveedor seleccionado", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(93, "¿Desea generar el listado?", tipoBotones.YesNoCancel, tipoIcono.tipoPregunta))
                .Add(New Mensajes(94, "Listado generado satisfactoriamente", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(95, "Proporcione un usuario y contraseña válidos", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(96, "El formato del archivo es incorrecto", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(97, "Ajuste realizado satisfactoriamente", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(98, "No existe información para generar el reporte", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(99, "No hay compras pendientes de pago para este proveedor", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(100, "¿Está seguro de realizar el ajuste?", tipoBotones.YesNo, tipoIcono.tipoPregunta))
                .Add(New Mensajes(101, "Proporcione el nombre de la Empresa", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(102, "Proporcione la dirección de la Empresa", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(103, "Seleccione la opción para el Redondeo", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(104, "Información incompleta, proporcione Compañía", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(105, "Información incompleta, proporcione Branch", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(106, "Información incompleta, proporcione Usuario", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(107, "Información incompleta, proporcione Contraseña", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(108, "Información incompleta, proporcione Merchant", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(109, "Información incompleta, proporcione Servidor", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(110, "Información incompleta, proporcione Puerto", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(111, "Seleccione solo un Proveedor para el Pago con Tarjeta", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(112, "Seleccione solo un Proveedor para la Venta de Tiempo Aire", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(113, "¿Desea guardar la información?", tipoBotones.YesNoCancel, tipoIcono.tipoPregunta))
                .Add(New Mensajes(114, "Configuracion guardada satisfactoriamente", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(115, "La fecha inicial no puede ser mayor que la fecha final, verifique por favor", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(116, "La fecha inicial no puede ser mayor que la fecha actual, verifique por favor", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(117, "La fecha final no puede ser mayor a la fecha actual, verifique por favor", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(118, "Información incompleta, proporcione URL", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(119, "La fecha de corte es mayor a la fecha actual", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(120, "Seleccione un departamento", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(121, "¿Desea cancelar el pago?", tipoBotones.YesNoCancel, tipoIcono.tipoPregunta))
                .Add(New Mensajes(122, "Respaldo creado satisfactoriamente", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(123, "No se ha podido crear el respaldo", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(124, "Proporcione la ruta donde se guardará el respaldo", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(125, "¿Desea realizar la devolución?", tipoBotones.YesNo, tipoIcono.tipoPregunta))
                .Add(New Mensajes(126, "Confirmación incorrecta de la contraseña", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(127, "No es posible agregar un usuario con el login de Administrador", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(128, "La cantidad a devolver de este producto es cero", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(129, "¿Desea guardar la devolución?", tipoBotones.YesNoCancel, tipoIcono.tipoPregunta))
                .Add(New Mensajes(130, "No existen ventas pendientes", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(131, "No existen impresoras registradas", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                ' An OKCancel entry. The caller receives OK or Cancel, not Yes or No, and Cancel
                ' starts with focus.
                .Add(New Mensajes(132, "¿Desea eliminar el listado?", tipoBotones.OKCancel, tipoIcono.tipoPregunta))
                .Add(New Mensajes(133, "Listado eliminado", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(134, "El Proveedor seleccionado ya está en la lista", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(135, "No se han agregado productos para realizar el ajuste", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(136, "El código de barras principal está en el listado de códigos de barras", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(137, "Hay proveedores sin capturar su código", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                ' A button set other than SinBotones makes the notice wait for the user instead of
                ' closing after two seconds. Here a single centred OK button closes it, and the
                ' return value is OK.
                .Add(New Mensajes(138, "Por lo menos un producto debe tener cantidad a pedir y proveedor seleccionado", tipoBotones.OK, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(139, "Cantidad muy grande de productos", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(140, "La contraseña capturada no corresponde con el usuario logueado", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(141, "La contraseña capturada es igual que la actual", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(142, "Contraseña actualizada correctamente", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(143, "No ha proporcionado ningún producto", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(144, "Proporcione el total de piezas contadas", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(145, "Ajuste realizado con éxito", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(146, "No existen departamentos registrados", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(147, "Seleccione un solo Proveedor para el pago a empresas", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(148, "No hay compras seleccionadas para pagar", tipoBotones.OK, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(149, "¿Desea aplicar el abono al proveedor?", tipoBotones.YesNoCancel, tipoIcono.tipoPregunta))
                .Add(New Mensajes(150, "Es necesario cubrir el Importe Total a Pagar", tipoBotones.OK, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(151, "El pago es mayor a las compras a pagar", tipoBotones.OK, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(152, "No existen listados. No se puede integrar un archivo", tipoBotones.OK, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(153, "¿Desea aplicar el Saldo a Favor?", tipoBotones.YesNoCancel, tipoIcono.tipoPregunta))
                .Add(New Mensajes(154, "Solo puede cancelar pagos de la fecha actual", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(155, "La cantidad contada es igual a la del sistema. No se realizará el ajuste", tipoBotones.OK, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(156, "No se ha proporcionado ningun producto", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(157, "El código relacionado ya está capturado", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(158, "No hay productos sugeridos", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(159, "No se ha proporcionado ningun producto", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(160, "La cantidad de compra no puede ser cero", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(161, "El precio publico no puede ser cero", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(162, "El precio farmacia no puede ser cero", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(163, "No se ha seleccionado ninguna compra", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(164, "¿Desea realizar el ajuste?", tipoBotones.OKCancel, tipoIcono.tipoPregunta))
                ' The same wording as code 130 but with the exclamation icon instead of the
                ' information icon. The code a caller passes decides which picture and banner
                ' appear, even when the text matches.
                .Add(New Mensajes(165, "No existen ventas pendientes", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(166, "No existen listados", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(167, "No existe información para generar el listado", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(168, "Seleccione la ruta donde se creará el respaldo", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(169, "Seleccione la impresora de tickets", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(170, "Proporcione el numero de afiliacion LDI", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(171, "Proporcione la empresa", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(172, "No existe una configuracion general. Modifique y guarde para generla.", tipoBotones.OK, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(173, "No existe una configuracion general. Desea guardar la informacion para generarla?", tipoBotones.YesNoCancel, tipoIcono.tipoPregunta))
                .Add(New Mensajes(174, "No existen productos registrados en el sistema", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(175, "¿Desea guardar los servicios seleccionados?", tipoBotones.YesNoCancel, tipoIcono.tipoPregunta))
                .Add(New Mensajes(176, "No existen servicios registrados", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(177, "No existe información para crear el archivo.", tipoBotones.OK, tipoIcono.tipoExclamacion))
                ' A completion notice that carries the question icon. It shows the help picture
                ' and the question banner, and it closes on the timer like the other SinBotones
                ' entries.
                .Add(New Mensajes(178, "Archivo de conciliación generado exitosamente", tipoBotones.SinBotones, tipoIcono.tipoPregunta))
                .Add(New Mensajes(179, "El precio venta no puede ser mayor al precio máximo al público", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(180, "El precio especial no puede ser mayor al precio máximo al público", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(181, "El código de mensaje proporcionado ya existe.", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(182, "El mensaje proporcionado ya existe.", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(183, "Falta capturar el mensaje.", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(184, "Es necesario llenar todos los datos", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(185, "Los valores de la columna izquierda deben ser menores a los de la derecha", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(186, "No se encontró la factura", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(187, "El producto no se puede vender a granel.", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(188, "El producto no es a granel. Verifique la cantidad a devolver.", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(189, "EL producto no es a granel. Verifique la cantidad.", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(190, "No hay existencia suficiente para realizar la devolución.", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(191, "No hay existencia suficiente para realizar el movimiento de salida.", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(192, "No se puede agregar el producto, no se encuentra Activo.", tipoBotones.OK, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(193, "No hay productos con precio diferente.", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(194, "Cotización guardada", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(195, "¿Desea cancelar la cotización?", tipoBotones.OKCancel, tipoIcono.tipoPregunta))
                .Add(New Mensajes(196, "Cotización cancelada", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(197, "Si cancela la captura de la receta no realizará la venta. ¿Desea cancelar?", tipoBotones.OKCancel, tipoIcono.tipoPregunta))
                .Add(New Mensajes(198, "¿Desea abortar la venta de la cotización?", tipoBotones.OKCancel, tipoIcono.tipoPregunta))
                .Add(New Mensajes(199, "No existe información del cliente al que se le realizó la Cotización.", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(200, "Esta Cotización ya esta cobrada.", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(201, "No es posible cancelar una cotización cobrada", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(202, "Se encontró el producto en el catálogo base del sistema. ¿Desea cargar la información del producto?", tipoBotones.OKCancel, tipoIcono.tipoPregunta))
                .Add(New Mensajes(203, "La cantidad a pedir de los productos debe ser mayor a cero.", tipoBotones.OK, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(204, "No hay ningún proveedor seleccionado para realizar el pedido.", tipoBotones.OK, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(205, "Confirmación incorrecta de la referencia, vuelva a capturarla", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(206, "Proporcione la referencia para el pago que desea realizar", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(207, "¿Desea guardar la cotización?", tipoBotones.YesNoCancel, tipoIcono.tipoPregunta))
                .Add(New Mensajes(208, "Primero debe capturar al cliente", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                ' vbCrLf splits this text over two lines in lblMensaje. It is the one entry here
                ' whose text is built by concatenation.
                .Add(New Mensajes(209, "El cliente seleccionado no tiene todos los datos necesarios para la facturación, " & vbCrLf &
                                       "necesita capturar estos datos en el catálogo de clientes", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(210, "RFC Inválido", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(211, "La factura ya está cancelada", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(212, "¿Seguro que desea cancelar la factura?", tipoBotones.YesNo, tipoIcono.tipoPregunta))
                .Add(New Mensajes(213, "Factura cancelada correctamente", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(214, "Ya se realizó la factura global del día seleccionado", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(215, "No se han realizado ventas en el día seleccionado", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(216, "No hay ventas sin facturar en el día seleccionado", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(217, "Si genera la factura global, no podrá realizar ventas a menos que esta se cancele, ¿Desea continuar?", tipoBotones.YesNo, tipoIcono.tipoPregunta))
                .Add(New Mensajes(218, "No hay información para generar la factura global", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(219, "No existe aun la configuración de la factura electrónica", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(220, "Es necesario capturar la ruta del servicio web del proveedor", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(221, "Es necesario capturar la ruta del certificado proporcionado por el proveedor", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(222, "Es necesario capturar todos datos de configuración de la facturación electrónica", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(223, "Se han terminado los folios disponibles", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(224, "El folio de factura no existe", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(225, "Formato incorrecto del folio de venta", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(226, "No existe la venta en el listado", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(227, "Primero debe capturar al cliente", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(228, "La venta ya fue Facturada", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(229, "La venta pertenece a otro cliente", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(230, "La venta ya está agregada", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(231, "Ya se realizó la factura global del día seleccionado, para seguir vendiendo es necesario cancelar la factura global", tipoBotones.OK, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(232, "No es posible vender productos con precio cero (0)", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(233, "Ya existe el folio de nota para el proveedor seleccionado", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(234, "Proporcione un folio de receta", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(235, "No se encontró la receta proporcionada", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(236, "La suma de las formas de pago debe ser igual al importe total de la devolución", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(237, "No se pudo cargar el archivo seleccionado", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(238, "La ruta tiene una longitud muy grande, Máximo 500 caracteres", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(239, "No se encontró la impresora seleccionada, favor de verificar la configuración de la misma", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(240, "No hay productos incidentes", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(241, "No hay productos en el listado", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(242, "La suma de la cantidades capturadas de los lotes es menor que la cantidad a capturar", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(243, "La suma de la cantidades capturadas de los lotes es mayor que la cantidad a capturar", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(244, "El lote proporcionado ya está capturado", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(245, "El lote proporcionado no pertenece a la venta que se quiere devolver", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(246, "La fecha proporcionada es menor a la permitida para las entradas", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(247, "El lote proporcionado no existe", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(248, "El lote proporcionado no pertenece a la compra que se quiere devolver", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(249, "No hay existencia suficiente del lote seleccionado", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(250, "La cantidad capturada excede el máximo por capturar", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(251, "Es necesario capturar el lote y fecha de caducidad de todos los productos que asi lo requieran", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(252, "Es necesario tener existencia en cero para marcar un producto como caducable", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(253, "La suma de las piezas contadas es diferente del campo piezas contadas", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(254, "No hay existencias por lote del producto", tipoBotones.SinBotones, tipoIcono.tipoInfomacion))
                .Add(New Mensajes(255, "El producto no es caducable o no pertenece al listado", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(256, "Ya se realizó la factura global del mes seleccionado", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(257, "No se han realizado ventas en el mes seleccionado", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(258, "No hay ventas sin facturar en el mes seleccionado", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(259, "No hay existencias por lote suficientes para cubrir la salida", tipoBotones.OK, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(260, "Es necesario capturar el régimen fiscal", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(261, "El certificado para el sellado se encuentra vencido", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(262, "", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(263, "", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(264, "El gasto porporcionado ya existe", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                .Add(New Mensajes(265, "Falta capturar el gasto", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
                ' This is the last entry, code 266. A new entry goes after it with the next unused
                ' code. Add performs no uniqueness check, so a repeated code is not reported and
                ' simply loses to the earlier entry in the lookup.
                .Add(New Mensajes(266, "No hay gastos registrados", tipoBotones.SinBotones, tipoIcono.tipoExclamacion))
            End With
        Catch ex As Exception
            ' The constructor catches this and wraps it again, so the caller sees the construction
            ' message. This message sits as its InnerException, and the failing Add lies beneath
            ' that.
            Throw New Exception("Error al tratar de agregar mensajes", ex)
        End Try
    End Sub

    Private Sub cnfFrmMensajes_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' KeyCode carries the key without its modifiers, so S, Shift+S and Ctrl+S all match
            ' the same case.
            Select Case e.KeyCode
                Case Keys.S
                    ' Visibility is the only guard. When the button is hidden, the key does
                    ' nothing, and the form stays open without any result being set.
                    If btnSi.Visible Then
                        ' This is the same result the btnSi click gives, so the caller cannot tell
                        ' a keyboard answer from a mouse answer.
                        DialogResult = Windows.Forms.DialogResult.Yes
                        Close()
                    End If
                Case Keys.N
                    If btnNo.Visible Then
                        DialogResult = Windows.Forms.DialogResult.No
                        Close()
                    End If
                Case Keys.C
                    ' btnCancelar is shown by OKCancel, RetryCancel, YesNoCancel, IntActCancel and
                    ' AbortRetryIgnore. In the last of these, C answers the abort slot with
                    ' Cancel.
                    If btnCancelar.Visible Then
                        DialogResult = Windows.Forms.DialogResult.Cancel
                        Close()
                    End If
                Case Keys.O
                    If btnOk.Visible Then
                        DialogResult = Windows.Forms.DialogResult.OK
                        Close()
                    End If
                Case Keys.R
                    If btnReintentar.Visible Then
                        DialogResult = Windows.Forms.DialogResult.Retry
                        Close()
                    End If
                Case Keys.I
                    If btnIgnorar.Visible Then
                        DialogResult = Windows.Forms.DialogResult.Ignore
                        Close()
                    End If
                ' Escape closes the form whatever buttons are showing. It is the only key that
                ' closes the error overload's dialog.
                Case Keys.Escape
                    DialogResult = Windows.Forms.DialogResult.None
                    Close()
            End Select
        Catch ex As Exception
            ' A failure inside the handler is reported in a standard message box instead of
            ' propagating out of the key event.
            MessageBox.Show(ex.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The designer gives every button DialogResult OK. Each Click handler assigns its own result,
    ''' and that result is what mensaje returns.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOk.Click
        Try
            ' Assigning DialogResult on a form shown with ShowDialog already ends the modal loop.
            ' The Close call that follows runs on that same path, and the value assigned here is
            ' the one mensaje reads afterward.
            DialogResult = Windows.Forms.DialogResult.OK
            Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Returns Cancel for every set that shows this button, including the abort position in
    ''' AbortRetryIgnore, so callers of that set never receive Abort.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancelar.Click
        Try
            DialogResult = Windows.Forms.DialogResult.Cancel
            Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The handler never reads the caption, so under IntActCancel, where this button shows
    ''' different text, the result is still No.
    ''' </summary>
    Private Sub btnNo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNo.Click
        Try
            DialogResult = Windows.Forms.DialogResult.No
            Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Shown by RetryCancel and in the centre slot of AbortRetryIgnore, and it yields Retry in
    ''' both.
    ''' </summary>
    Private Sub btnReintentar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReintentar.Click
        Try
            DialogResult = Windows.Forms.DialogResult.Retry
            Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnIgnorar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnIgnorar.Click
        Try
            DialogResult = Windows.Forms.DialogResult.Ignore
            Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Returns Yes whatever caption the button carries, so under IntActCancel the relabelled first
    ''' button still answers Yes.
    ''' </summary>
    Private Sub btnSi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSi.Click
        Try
            DialogResult = Windows.Forms.DialogResult.Yes
            Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The timer only runs for SinBotones, so this Tick closes only button-less notices. The
    ''' returned value for those is whatever result the form holds when it closes.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Try
            ' The first tick comes 2000 ms after Start and ends the notice. Timer1.Stop runs in
            ' mensaje as soon as ShowDialog returns, before another interval can pass, so this
            ' display gets a single tick.
            Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
