' Sustituto (stand-in) de la interop COM Shell32 (Shell32.Shell, ShellClass, Folder, FolderItems,
' FolderItem y ShellSpecialFolderConstants). No hay shell de Windows: BrowseForFolder muestra un
' dialogo de Windows Forms (las impresoras instaladas cuando se pide una impresora, si no un
' FolderBrowserDialog) y devuelve Nothing cuando se cancela.
Imports System.Drawing.Printing

Namespace Shell32

    Public Enum ShellSpecialFolderConstants
        ssfDESKTOP = 0
        ssfPROGRAMS = 2
        ssfCONTROLS = 3
        ssfPRINTERS = 4
        ssfPERSONAL = 5
        ssfDRIVES = 17
        ssfNETWORK = 18
    End Enum

    Public Interface Shell
        Function BrowseForFolder(ByVal Hwnd As Integer, ByVal Title As String, ByVal Options As Integer, Optional ByVal RootFolder As Object = Nothing) As Folder
    End Interface

    Public Class ShellClass
        Implements Shell

        'BIF_BROWSEFORPRINTER
        Private Const BIF_BROWSEFORPRINTER As Integer = &H2000

        Public Function BrowseForFolder(ByVal Hwnd As Integer, ByVal Title As String, ByVal Options As Integer, Optional ByVal RootFolder As Object = Nothing) As Folder Implements Shell.BrowseForFolder
            Dim strRuta As String = Nothing

            If (Options And BIF_BROWSEFORPRINTER) <> 0 Then
                strRuta = SeleccionarImpresora(Title)
            Else
                Using dlg As New FolderBrowserDialog
                    dlg.Description = Title
                    If dlg.ShowDialog() = DialogResult.OK Then strRuta = dlg.SelectedPath
                End Using
            End If

            If strRuta Is Nothing Then Return Nothing
            Return New Folder(strRuta)
        End Function

        'Lista de las impresoras instaladas en esta maquina.
        Private Function SeleccionarImpresora(ByVal Title As String) As String
            Using frm As New Form, lst As New ListBox, btnAceptar As New Button, btnCancelar As New Button
                frm.Text = Title
                frm.Size = New Size(360, 280)
                frm.StartPosition = FormStartPosition.CenterScreen
                lst.Dock = DockStyle.Top
                lst.Height = 190
                For Each strImpresora As String In PrinterSettings.InstalledPrinters
                    lst.Items.Add(strImpresora)
                Next
                btnAceptar.Text = "Aceptar"
                btnAceptar.DialogResult = DialogResult.OK
                btnAceptar.Location = New Point(170, 200)
                btnCancelar.Text = "Cancelar"
                btnCancelar.DialogResult = DialogResult.Cancel
                btnCancelar.Location = New Point(255, 200)
                frm.Controls.AddRange(New Control() {lst, btnAceptar, btnCancelar})
                frm.AcceptButton = btnAceptar
                frm.CancelButton = btnCancelar

                If frm.ShowDialog() = DialogResult.OK AndAlso lst.SelectedItem IsNot Nothing Then
                    Return CStr(lst.SelectedItem)
                End If
                Return Nothing
            End Using
        End Function
    End Class

    Public Class Folder
        Private ReadOnly mRuta As String

        Friend Sub New(ByVal Ruta As String)
            mRuta = Ruta
        End Sub

        Public Function Items() As FolderItems
            Return New FolderItems(mRuta)
        End Function
    End Class

    Public Class FolderItems
        Private ReadOnly mRuta As String

        Friend Sub New(ByVal Ruta As String)
            mRuta = Ruta
        End Sub

        'Sin indice devuelve el elemento seleccionado (la carpeta misma).
        Public Function Item(Optional ByVal index As Object = Nothing) As FolderItem
            Return New FolderItem(mRuta)
        End Function
    End Class

    Public Class FolderItem
        Private ReadOnly mRuta As String

        Friend Sub New(ByVal Ruta As String)
            mRuta = Ruta
        End Sub

        Public ReadOnly Property Path() As String
            Get
                Return mRuta
            End Get
        End Property
    End Class

End Namespace
