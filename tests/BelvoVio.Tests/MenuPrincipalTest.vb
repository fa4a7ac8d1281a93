Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Windows.Forms
Imports BelvoVio

''' <summary>
''' La ventana principal (mdiFrmMenu) armada sin su constructor, que es la compuerta de licencia: la forma
''' base y su InitializeComponent. Las pantallas se abren como hijas en su área MDI.
''' </summary>
Public Class MenuPrincipalTest

    <Fact>
    Public Sub ElAreaMDIDelMenuTieneTamañoAlMostrarse()
        Dim menu As mdiFrmMenu = CType(FormatterServices.GetUninitializedObject(GetType(mdiFrmMenu)), mdiFrmMenu)
        GetType(Form).GetConstructor(Type.EmptyTypes).Invoke(menu, Nothing)
        GetType(mdiFrmMenu).GetMethod("InitializeComponent", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(menu, Nothing)
        Try
            menu.Show()
            Application.DoEvents()
            Dim area As MdiClient = menu.Controls.OfType(Of MdiClient)().Single()
            Assert.True(area.Width > 200 AndAlso area.Height > 200, "área MDI de " & area.Size.ToString)
        Finally
            menu.Dispose()
        End Try
    End Sub

End Class
