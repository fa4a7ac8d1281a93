Imports System.Reflection
Imports System.Runtime.InteropServices

' Los valores de información de configuración del ensamblado se definen a través del siguiente conjunto de atributos.
' Cambiar los valores de esos atributos para modificar la información asociada con un ensamblado.

' Establecer el valor de ComVisible en false hará que los tipos de este ensamblado no sean visibles 
'  para los componentes COM.  Si es necesario obtener acceso a un tipo en este ensamblado desde 
'  COM, establezca el valor de ComVisible en true en el atributo de ese tipo.

<Assembly: ComVisible(False)> 

' El siguiente GUID sirve como identificador de typelib si este proyecto se expone a COM
<Assembly: Guid("5f865bf2-fd6b-497f-b2bf-82b3d6fe099d")> 
