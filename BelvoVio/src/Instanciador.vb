' Creates Windows Forms by type name through reflection and shows them, or brings back a copy that
' is still open. Each Instanciar overload decides between reusing an existing form and building a
' new one through a CrearInstancia overload. Forms that get an MDI parent open modeless and take
' the parent's icon; without a parent they open modal. Errors are caught and reported as a False
' result, usually after showing the exception text.
Imports System.Reflection

Public Class Instanciador
    Dim lFrmForma As Form
    Public Function Instanciar(ByVal sAssemblyName As String, ByRef Forma As Form, ByVal Clase As String, ByVal args() As Object, Optional ByVal MDIPadre As Form = Nothing) As Boolean
        Try
            ' A form kept by the caller through the ByRef argument is reused only while it still
            ' exists; otherwise a new instance replaces it in the caller's variable.
            If Forma Is Nothing OrElse Not Forma.Created Then
                Forma = CType(CrearInstancia(sAssemblyName, Clase, args), Form)
                If Not MDIPadre Is Nothing Then
                    Forma.MdiParent = MDIPadre
                    ' A form that is already disposed at this point is left unshown, while the
                    ' call still returns True.
                    If Not Forma.IsDisposed Then
                        Forma.Icon = MDIPadre.Icon
                        Forma.Show()
                        Forma.BringToFront()
                    End If
                Else
                    ' ShowDialog blocks until the user closes the form.
                    Forma.ShowDialog()
                End If
            Else
                Forma.WindowState = System.Windows.Forms.FormWindowState.Normal
                Forma.Activate()
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.ToString())
            Return False
        End Try
    End Function
    Public Function CrearInstancia(ByVal AssemblyName As String, ByVal Clase As String, ByVal arg() As Object) As Object
        Dim ensamblado As [Assembly]
        ensamblado = [Assembly].Load(AssemblyName)
        ' The full type name is the assembly's simple name, a dot and Clase, matched ignoring
        ' case; for an assembly named Ventas and Clase frmClientes it is Ventas.frmClientes. The
        ' args array picks the constructor. An unknown name yields Nothing, and the caller's next
        ' member access then throws.
        Return ensamblado.CreateInstance(ensamblado.GetName().Name & "." & Clase, True, System.Reflection.BindingFlags.Default, Nothing, arg, Nothing, Nothing)
    End Function
    Public Function Instanciar(ByRef Forma As Form, ByVal Clase As String, ByVal args() As Object, Optional ByVal MDIPadre As Form = Nothing) As Boolean
        Dim bEncontrado As Boolean
        Try

            ' Open forms are matched by their Name property, so a form is found only when its Name
            ' equals Clase. The class field serves as loop variable and is copied only on a match.
            For Each lFrmForma In Application.OpenForms
                If lFrmForma.Name = Clase Then
                    bEncontrado = True
                    Exit For
                End If
            Next
            If bEncontrado Then
                Forma = lFrmForma
            End If
            If Forma Is Nothing OrElse Not Forma.Created Then
                Forma = CType(CrearInstancia(Clase, args), Form)
                If Not MDIPadre Is Nothing Then
                    Forma.MdiParent = MDIPadre
                    If Not Forma.IsDisposed Then
                        Forma.Icon = MDIPadre.Icon
                        Forma.Show()
                        Forma.BringToFront()
                    End If
                ElseIf Clase = "venFrmVentasCaptura" Then
                    Forma.Show()
                Else
                    Forma.ShowDialog()
                End If
            Else
                Forma.WindowState = System.Windows.Forms.FormWindowState.Normal
                Forma.Activate()
            End If
            Return True
        Catch ex As Exception
            ' A form that could not be created leaves Forma as Nothing; False is returned without
            ' a message, as before, for callers such as cnfFrmOpcionesGenerales_Activated.
            If Forma IsNot Nothing AndAlso Not Forma.IsDisposed Then
                MessageBox.Show(ex.ToString())
            End If
            Return False
        End Try
    End Function
    Public Function Instanciar(ByVal Clase As String, Optional ByVal MDIPadre As Form = Nothing) As Boolean
        Dim Forma As Form
        Try
            Forma = Nothing
            If Not MDIPadre Is Nothing Then
                ' When no child matches, the loop leaves Forma holding the last child, so the
                ' check below must compare the name again. With no children it stays Nothing.
                For Each Forma In MDIPadre.MdiChildren
                    If Forma.Name = Clase Then
                        Exit For
                    End If
                Next
            End If
            If Forma Is Nothing OrElse Forma.Name <> Clase Then
                Forma = CType(CrearInstancia(Clase), Form)
                If Not MDIPadre Is Nothing Then
                    Forma.MdiParent = MDIPadre
                    Forma.Show()
                Else
                    Forma.ShowDialog()
                    ' The form exists only in this local variable, so it is disposed once the
                    ' dialog closes.
                    Forma.Dispose()
                End If
                If Not MDIPadre Is Nothing Then
                    ' The icon is set only after Show, unlike the overloads with arguments.
                    Forma.Icon = MDIPadre.Icon
                End If
            Else
                Forma.WindowState = System.Windows.Forms.FormWindowState.Normal
                Forma.Activate()
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.ToString())
            Return False
        End Try
    End Function
    Public Function Instanciar(ByRef Forma As Form, ByVal Clase As String, Optional ByVal MDIPadre As Form = Nothing) As Boolean
        Try
            If Forma Is Nothing OrElse Not Forma.Created Then
                Forma = CType(CrearInstancia(Clase), Form)
                If Not MDIPadre Is Nothing Then
                    Forma.MdiParent = MDIPadre
                    Forma.Show()
                Else
                    Forma.ShowDialog()
                End If
                If Not MDIPadre Is Nothing Then
                    Forma.Icon = MDIPadre.Icon
                End If
            Else
                Forma.WindowState = System.Windows.Forms.FormWindowState.Normal
                Forma.Activate()
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.ToString())

            Return False
        End Try
    End Function
    Public Function CrearInstancia(ByVal Clase As String, ByVal arg() As Object) As Object
        Dim ensamblado As [Assembly]
        ' Types are looked up in the assembly that contains this class, not in one chosen by name.
        ensamblado = [Assembly].GetExecutingAssembly
        Return ensamblado.CreateInstance(ensamblado.GetName().Name & "." & Clase, True, System.Reflection.BindingFlags.Default, Nothing, arg, Nothing, Nothing)
    End Function
    Public Function CrearInstancia(ByVal Clase As String) As Object
        Dim ensamblado As [Assembly]
        ensamblado = [Assembly].GetExecutingAssembly
        ' This overload uses the parameterless constructor and also ignores case.
        Return ensamblado.CreateInstance(ensamblado.GetName().Name & "." & Clase, True)
    End Function
End Class
