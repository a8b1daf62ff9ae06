' Holds the Spanish user-interface texts in a numbered string table and exposes it to COM clients.
' A caller creates the object and calls IniDLL once to fill the Texte array at fixed slots. After
' that, LoadText returns the entry at a given slot number. Slots are grouped in blocks of a
' hundred per screen or topic, such as the 700s for descriptor settings and the 1800s for the
' histogram. Calling LoadText before IniDLL returns Nothing for every slot, because the
' constructor leaves the array empty.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices
''' <summary>
''' ComClass builds the COM class, interface and events interface from these three GUIDs.
''' </summary>
<ComClass(SPC_Sprach_DLL.ClassId, SPC_Sprach_DLL.InterfaceId, SPC_Sprach_DLL.EventsId)> _
Public Class SPC_Sprach_DLL
#Region "COM GUIDs"
    ' These  GUIDs provide the COM identity for this class 
    ' and its COM interfaces. If you change them, existing 
    ' clients will no longer be able to access the class.
    Public Const ClassId As String = "6002b432-8c06-4143-970f-d8912457c764"
    ''' <summary>
    ''' The ComClass attribute builds the default COM interface from the class's public members,
    ''' which are IniDLL, LoadText and the Texte field. Changing those members changes what clients
    ''' see under this same interface identity.
    ''' </summary>
    Public Const InterfaceId As String = "389d2b17-729c-4cac-adeb-7f65073e8615"
    ''' <summary>
    ''' The class declares no events, so the events interface built from this GUID has no members.
    ''' </summary>
    Public Const EventsId As String = "3bf70c01-ce53-4061-bf57-f73bfcd22857"
#End Region

    ' A creatable COM class must have a Public Sub New() 
    ' with no parameters, otherwise, the class will not be 
    ' registered in the COM registry and cannot be created 
    ' via CreateObject.

    Public Sub New()
        ' The constructor only runs the base Object constructor and loads no texts, so every new
        ' instance needs its own IniDLL call before lookups return anything.
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The bound of 3300 gives 3301 slots, from 0 to 3300. The highest slot filled below is 3201,
    ''' which leaves room for new blocks up to 3300. Slots that are never assigned stay Nothing.
    ''' Because the field is Public, callers can read or overwrite entries directly, bypassing
    ''' LoadText, and each instance keeps its own copy of the array.
    ''' </summary>
    Public Texte(3300) As String

    ''' <summary>
    ''' Fills the table by plain assignments. Calling it again writes the same values back into the
    ''' same slots and undoes any direct edits to those slots, while slots it never assigns keep
    ''' whatever a caller put there.
    ''' </summary>
    Public Sub IniDLL()

        ' Slots 100 to 135 hold menu captions, and slots 101 to 105 hold the language names. For
        ' example, after IniDLL, LoadText(104) returns "Español".
        Texte(100) = "Idioma"
        Texte(101) = "Alemán"
        Texte(102) = "Inglés"
        Texte(103) = "Francés"
        Texte(104) = "Español"
        Texte(105) = "Italiano"
        Texte(106) = "General"
        Texte(107) = "Datos de cliente"
        Texte(108) = "Administración de descriptores"
        Texte(109) = "Modificar el código de administrador"
        Texte(110) = "Modificar el código de usuario"
        Texte(111) = "Plan de comprobación"
        Texte(112) = "Crear plan de comprobación nuevamente"
        Texte(113) = "Editar plan de comprobación"
        Texte(114) = "Mostrar datos del plan de comprobación"
        Texte(115) = "Modificar datos del plan de comprobación"
        Texte(116) = "Datos generales del plan de comprobación"
        Texte(117) = "Datos estadísticos generales de qs-Stat"
        Texte(118) = "Datos de formulario"
        Texte(119) = "Datos de atributo"
        Texte(120) = "Borrar datos estadísticos"
        Texte(121) = "Administración del plan de comprobación"
        Texte(122) = "Administrar plan de comprobación"
        Texte(123) = "Exportar plan de comprobación"
        Texte(124) = "Importar plan de comprobación"
        Texte(125) = "Medir"
        Texte(126) = "Analizar"
        Texte(127) = "Valores individuales"
        Texte(128) = "Tarjeta de regulación"
        Texte(129) = "Histograma"
        Texte(130) = "Estadística completa"
        Texte(131) = "Ayuda"
        Texte(132) = "Manual"
        Texte(133) = "Contacto"
        Texte(134) = "Versión"
        Texte(135) = "Cargando datos"

        ' Messages start at 151. Slots 136 to 150 are never assigned, so LoadText(140) returns
        ' Nothing rather than an empty string.
        Texte(151) = "Introducir nuevo nombre para el plan de comprobación"
        Texte(152) = "El nombre del plan de comprobación seleccionado no es válido"
        Texte(153) = "¿Borrar la estadística actual?"
        Texte(154) = "Aún no hay ningún dato disponible."
        Texte(155) = "No se ha encontrado el descriptor para este plan de comprobación."
        Texte(156) = "Seleccione un descriptor válido o actualice los archivos de descriptores"
        Texte(157) = "Se va a cancelar la acción seleccionada"
        Texte(158) = "Ha caducado el período de licencia"
        Texte(159) = "Error de la protección de software"
        ' This language name sits in the message block, apart from the other language names at 101
        ' to 105, so code that reads language names as one run of slots will not find it.
        Texte(160) = "Danés"

        ' The confirmation dialog uses only slots 201 to 203.
        Texte(201) = "Confirmación"
        Texte(202) = "Debe hacerse referencia a los instrumentos de medición"
        Texte(203) = "Confirmar tras la ejecución"

        ' Slot 312 and slot 314 hold the same sentence, and 96 differs from 151 only by its final
        ' period. Callers fetch by number, so editing one of these leaves the other unchanged.
        Texte(300) = "Administración del plan de comprobación"
        Texte(301) = "Seleccionar el plan de comprobación"
        Texte(302) = "Copiar el plan de comprobación"
        Texte(303) = "Borrar plan de comprobación"
        Texte(304) = "Plan de comprobación activo"
        Texte(305) = "Salir"
        Texte(310) = "¿Activar el plan de comprobación?"
        Texte(311) = "¿Borrar el plan de comprobación?"
        Texte(312) = "No se ha seleccionado ningún plan de comprobación."
        Texte(313) = "El plan de comprobación activo no puede borrarse."
        Texte(314) = "No se ha seleccionado ningún plan de comprobación."
        Texte(315) = "Introducir nuevo nombre para el plan de comprobación."
        ' Ends in a space so that a plan name appended directly, as in LoadText(316) & name, reads
        ' as a sentence.
        Texte(316) = "Crear copia de "
        Texte(317) = "El nombre seleccionado no es válido."

        ' Import dialog: button captions sit at 400 to 403, and its messages and questions at 410
        ' to 415.
        Texte(400) = "Importar plan de comprobación."
        Texte(401) = "Seleccionar directorio de proyectos."
        Texte(402) = "Importar"
        Texte(403) = "Salir"
        Texte(410) = "El plan de comprobación ya existe."
        Texte(411) = "¿Sobrescribir el plan de comprobación?"
        Texte(412) = "Se ha cancelado la importación del plan de comprobación."
        Texte(413) = "¿Copiar los valores individuales y los datos estadísticos para el plan de comprobación?"
        Texte(414) = "Se ha cancelado la importación de los valores individuales y archivos estadísticos."
        Texte(415) = "Se ha ejecutado la importación del plan de comprobación."

        ' The export dialog follows the same layout as import. Slots 512 and 515 carry identical
        ' text but stay separate slots.
        Texte(500) = "Exportar plan de comprobación"
        Texte(501) = "Exportar"
        Texte(502) = "Salir"
        Texte(510) = "El directorio no se ha seleccionado o no existe."
        Texte(511) = "¿Crear el directorio nuevamente?"
        Texte(512) = "Se ha cancelado la exportación del plan de comprobación."
        Texte(513) = "El plan de comprobación ya existe."
        Texte(514) = "¿Sobrescribir el plan de comprobación?"
        Texte(515) = "Se ha cancelado la exportación del plan de comprobación."
        Texte(516) = "¿Copiar los valores individuales y los datos estadísticos para el plan de comprobación?"
        Texte(517) = "Se ha cancelado la exportación de los valores individuales y archivos estadísticos."
        Texte(518) = "Se ha ejecutado la exportación del plan de comprobación."
        Texte(519) = "Seleccionar un plan de comprobación de la lista"

        ' Descriptor selection uses 600 to 602 for the title and buttons, and 610 to 612 for
        ' column captions.
        Texte(600) = "Selección de descriptor"
        Texte(601) = "Aceptar"
        Texte(602) = "Salir"
        Texte(610) = "Nombre del descriptor"
        Texte(611) = "Etiqueta"
        Texte(612) = "Número de artículo"

        ' Descriptor administration: 713 to 717 label the serial port settings, 720 to 740 cover
        ' the channels and test strings, 750 to 754 list the handshake options, and 755 to 758 the
        ' control lines.
        Texte(700) = "Administración de descriptores"
        Texte(701) = "Seleccionar descriptor"
        Texte(702) = "Crear descriptor"
        Texte(703) = "Enviar"
        Texte(704) = "Aceptar"
        Texte(705) = "Salir"
        Texte(710) = "Etiqueta"
        Texte(711) = "Descriptor actual"
        Texte(712) = "N.º de artículo"
        Texte(713) = "COM"
        Texte(714) = "Baudios"
        Texte(715) = "Bits de datos"
        Texte(716) = "Bits de detención"
        Texte(717) = "Paridad"
        Texte(720) = "Número de canales de medición"
        Texte(721) = "Puestos decimales"
        Texte(722) = "Posición del valor de medición en la cadena"
        Texte(723) = "Posición inicial"
        Texte(724) = "Posición final"
        Texte(725) = "Factor"
        ' The leading "1." and "2." number the two end-character fields, so they belong in the
        ' text and are not list markers.
        Texte(726) = "1. Carácter final"
        Texte(727) = "2. Carácter final"
        Texte(728) = "Desactivar todos los canales"
        Texte(729) = "Carácter de cierre"
        Texte(730) = "COM"
        Texte(731) = "General"
        Texte(732) = "Orden valor de medición"
        Texte(733) = "Identificación"
        Texte(734) = "Iniciación"
        Texte(735) = "Desiniciación"
        Texte(736) = "Cadena emisora"
        Texte(737) = "Cadena receptora completa"
        Texte(738) = "Solicitud de datos por el DTR"
        Texte(739) = "Resultado"
        Texte(740) = "Canal"
        Texte(745) = "Prueba funcional"
        Texte(750) = "Protocolo de enlace"
        Texte(751) = "Ningún protocolo de enlace"
        Texte(752) = "RTS / CTS"
        Texte(753) = "XOn / XOff"
        Texte(754) = "RTS / CTS y XOn / XOff"
        Texte(755) = "Líneas de mando"
        Texte(756) = "Activar RTS"
        Texte(757) = "Activar RTS de usuario"
        Texte(758) = "Activar DTR"
        Texte(759) = "Introducir nombre de descriptor nuevo"

        ' The measuring screen uses 800 to 812 for buttons and view choices, 820 to 836 for status
        ' and prompts, and 840 to 848 for table headers.
        Texte(800) = "Medir"
        Texte(801) = "Inicio F3"
        Texte(802) = "N - 1"
        Texte(803) = "Borrar muestra act."
        Texte(804) = "Iniciar nueva muestra"
        Texte(805) = "Visualización de los valores individuales"
        Texte(806) = "Visualización de la tarjeta de regulación"
        Texte(807) = "Visualización del histograma"
        Texte(808) = "Visualización de la estadística de piezas"
        Texte(809) = "Visualización de la columna"
        Texte(810) = "Visualización de la imagen de piezas"
        Texte(811) = "Visualización múltiple"
        Texte(812) = "Salir"
        Texte(820) = "OK"
        Texte(821) = "no OK"
        ' Slots 822 to 825 are fragments that end in spaces or consist of a bare question mark, so
        ' they form a readable question only when joined with the job and inspector values between
        ' them. Trimming them changes the joined result.
        Texte(822) = "¿Continuar la muestra actual con el "
        Texte(823) = "trabajo actual:  "
        Texte(824) = "y con el verificador:  "
        Texte(825) = "?"
        Texte(826) = "¿Borrar la muestra actual?"
        ' These two hold a single space, not an empty string, so a caller testing for Nothing or
        ' empty treats them as set.
        Texte(827) = " "
        Texte(828) = " "
        Texte(829) = "Todos los valores de medición son generados por el sistema."
        Texte(830) = "No se realiza un registro real de los valores de medición."
        Texte(831) = "Trabajo"
        Texte(832) = "Verificador"
        Texte(833) = "La medición se ha completado. ¿Registrar los valores de medición para la estadística?"
        Texte(834) = "La medición no se ha completado. ¿Hacer una copia de seguridad de los valores de medición?"
        Texte(835) = "¿Borrar la muestra actual?"
        Texte(836) = "La medición no es correcta. ¿Registrar no obstante los valores de medición para la estadística?"
        Texte(840) = "Pieza"
        Texte(841) = "M"
        Texte(842) = "Denominación"
        Texte(843) = "Medida nominal"
        ' Short codes such as Ao and Au stay untranslated and recur unchanged in the chart,
        ' histogram, single-value and export blocks.
        Texte(844) = "Ao"
        Texte(845) = "Au"
        Texte(846) = "Medida real"
        Texte(847) = "Unidad"
        Texte(848) = "Estado"

        ' Attribute data: 900 to 904 are buttons, 910 to 957 are field labels and option values.
        Texte(900) = "Datos de atributo"
        Texte(901) = "tomar de la plantilla"
        Texte(902) = "guardar como plantilla"
        Texte(903) = "Aceptar"
        Texte(904) = "Salir"
        Texte(910) = "Atributo"
        Texte(911) = "Datos de atributo generales"
        Texte(912) = "Denominación"
        Texte(913) = "Medida nominal"
        Texte(914) = "Tolerancia superior"
        Texte(915) = "Tolerancia inferior"
        Texte(916) = "Límite de advertencia superior"
        Texte(917) = "Límite de advertencia inferior"
        Texte(918) = "Unidad"
        Texte(919) = "Posición de la tolerancia"
        Texte(920) = "Clasificación tol."
        Texte(921) = "Analizar límites de advertencia"
        Texte(922) = "Imagen de pieza"
        Texte(923) = "sí"
        Texte(924) = "no"
        Texte(925) = "Pieza OK"
        Texte(926) = "Pieza no OK"
        Texte(927) = "Texto de nota al operador"
        Texte(928) = "Atributo"
        Texte(929) = "Columna"
        Texte(930) = "Origen"
        Texte(931) = "Arriba"
        Texte(932) = "Centro"
        Texte(933) = "Abajo"
        Texte(934) = "Selección de canal"
        Texte(935) = "Estadística"
        Texte(936) = "Estadística activa"
        Texte(937) = "Estadística pasiva"
        Texte(938) = "Datos estadísticos"
        Texte(939) = "Calcular los límites de intervención"
        ' OEG and UEG stay untranslated here, as they do at 1713 and 1714 in the chart block.
        Texte(940) = "OEG"
        Texte(941) = "UEG"
        Texte(942) = "EG S/R"
        Texte(943) = "Clases de histograma"
        Texte(944) = "Tamaño de muestra"
        Texte(945) = "Tipo de tarjeta de regulación"
        Texte(946) = "XQuer/S"
        Texte(947) = "XQuer/R"
        Texte(948) = "Valor medio móvil"
        ' The tolerance options run from 950 to 955 and leave 949 unassigned, so a caller stepping
        ' through the options from 950 gets the order shown.
        Texte(950) = "Doble"
        Texte(951) = "Simple"
        Texte(952) = "+A / -A"
        Texte(953) = "+N / -A"
        Texte(954) = "+A / -N"
        Texte(955) = "+N / -N"
        Texte(956) = "Canal"
        Texte(957) = "Teclado"

        'Versand Kundendaten form25
        Texte(1000) = "Datos de cliente"
        Texte(1001) = "Dirección"
        Texte(1002) = "Puesto de comprobación"
        Texte(1003) = "Nombre del cliente"
        Texte(1004) = "Ubicación"
        Texte(1005) = "Taller"
        Texte(1006) = "Salir"
        Texte(1007) = "Aceptar"

        ' The contact screen has only its title in the 1100 block.
        Texte(1100) = "Contacto y actualizaciones"

        Texte(1200) = "Datos de formulario"
        Texte(1201) = "Salir"
        Texte(1202) = "Aceptar"

        'main menu
        Texte(1300) = "Trabajo / Nombre del verificador"
        Texte(1301) = "Trabajo"
        Texte(1302) = "Nombre del verificador"
        Texte(1303) = "Aceptar"
        Texte(1304) = "Cancelar"

        'printer form30
        Texte(1400) = "Imprimir documento"
        Texte(1401) = "Seleccionar impresora"
        Texte(1402) = "OK"
        Texte(1403) = "Cancelar"
        Texte(1404) = "Imprimir en archivo"
        Texte(1405) = "Formato de página"
        Texte(1406) = "Vertical"
        Texte(1407) = "Horizontal"

        'Accounts
        Texte(1500) = "Código administrador"
        Texte(1501) = "Código usuario"

        'change password
        Texte(1600) = "Modificar código de administrador"
        Texte(1601) = "Modificar código de usuario"
        Texte(1602) = "Código antiguo"
        Texte(1603) = "Código nuevo"
        Texte(1604) = "Repetición del código"
        Texte(1605) = "Salir"
        Texte(1606) = "Aceptar"

        'card
        Texte(1700) = "Tarjeta de regulación"
        Texte(1701) = "Seleccionar criterio de clasificación"
        Texte(1702) = "Salir"

        Texte(1710) = "Datos de la tarjeta de regulación"
        Texte(1711) = "Ao"
        Texte(1712) = "Au"
        Texte(1713) = "OEG"
        Texte(1714) = "UEG"
        Texte(1715) = "(OEG)"
        Texte(1716) = "(UEG)"
        Texte(1717) = "xq"
        Texte(1718) = "xqq"
        Texte(1719) = "sq"
        Texte(1720) = "cp"
        Texte(1721) = "cpk"
        Texte(1722) = "EGs"
        Texte(1723) = "(EGs)"
        Texte(1724) = "Atributo"
        Texte(1725) = "sq"
        Texte(1726) = "rq"
        Texte(1727) = "s"
        Texte(1728) = "r"
        Texte(1729) = "EG"
        Texte(1730) = "N.º de atributo"
        Texte(1731) = "EG S/R"
        Texte(1732) = "(EG S/R)"

        'histo form65
        Texte(1800) = "Histograma"
        Texte(1801) = "Seleccionar criterio de clasificación"
        Texte(1802) = "Salir"

        Texte(1810) = "Datos de histograma"
        Texte(1811) = "desde"
        Texte(1812) = "hasta"
        Texte(1813) = "Total"
        Texte(1814) = "Buenas"
        Texte(1815) = "Rechazadas"
        Texte(1816) = "Procesamiento posterior"
        Texte(1817) = "Au"
        Texte(1818) = "-3s"
        Texte(1819) = "Medida nominal"
        Texte(1820) = "Valor medio"
        Texte(1821) = "+3s"
        Texte(1822) = "Ao"
        Texte(1823) = "Valor máx."
        Texte(1824) = "Valor mín."
        Texte(1825) = "cm"
        Texte(1826) = "cmk"
        Texte(1827) = "s"
        Texte(1830) = "Atributo"
        Texte(1831) = "Au"
        Texte(1832) = "Ao"
        Texte(1833) = "Histograma"
        Texte(1834) = "r"
        Texte(1840) = "N.º de atributo"

        ' Overall statistics: column headers are at 1911 to 1921, distribution titles at 1930 to
        ' 1932, and part and attribute statistic titles at 1940 to 1942.
        Texte(1900) = "Estadística completa"
        Texte(1901) = "Seleccionar criterio de clasificación"
        Texte(1902) = "Salir"
        Texte(1910) = "Estadística completa"
        Texte(1911) = "M"
        Texte(1912) = "Denominación"
        Texte(1913) = "Total"
        Texte(1914) = "%"
        Texte(1915) = "Buenas"
        Texte(1916) = "Rechazadas"
        Texte(1917) = "Procesamiento posterior"
        Texte(1918) = "cp"
        Texte(1919) = "cpk"
        Texte(1920) = "cm"
        Texte(1921) = "cmk"
        Texte(1930) = "Distribución BUENAS"
        Texte(1931) = "Distribución Rechazadas"
        Texte(1932) = "Distribución Procesamiento posterior"
        Texte(1940) = "Estadística de piezas"
        Texte(1941) = "no OK"
        Texte(1942) = "Estadística de atributos M"

        'report form95
        Texte(2000) = "Criterios de selección"
        Texte(2001) = "Aceptar"
        Texte(2010) = "Nombre del verificador"
        Texte(2011) = "Trabajo"
        Texte(2012) = "Período desde"
        Texte(2013) = "Período hasta"

        'maintenance form100
        Texte(2100) = "Valores individuales"
        Texte(2101) = "Seleccionar criterio de clasificación"
        Texte(2102) = "Salir"
        Texte(2110) = "Atributo"
        Texte(2111) = "Au"
        Texte(2112) = "Ao"
        Texte(2113) = "Valores individuales"
        Texte(2114) = "Nominal"
        Texte(2115) = "Total"
        Texte(2120) = "Datos de atributo"
        Texte(2121) = "Fecha"
        Texte(2122) = "Hora"
        Texte(2123) = "Valor real"
        Texte(2124) = "Estado"
        Texte(2125) = "Trabajo"
        Texte(2126) = "Verificador"
        Texte(2130) = "N.º de atributo"

        'attribut
        Texte(2200) = "Atributo"
        Texte(2201) = "Aceptar"
        Texte(2202) = "Selección"

        'quality - general
        Texte(2300) = "Datos estadísticos generales Qs-Stat"
        Texte(2301) = "Aceptar"
        Texte(2302) = "Salir"

        Texte(2310) = "Número de pieza"
        Texte(2311) = "Denominación de pieza"
        Texte(2312) = "Denominación corta de pieza"
        Texte(2313) = "Número de dibujo"
        Texte(2314) = "Índice de dibujos"
        Texte(2315) = "Denominación de cliente"
        Texte(2316) = "Número de máquina"
        Texte(2317) = "Denominación de máquina"
        Texte(2318) = "Emplazamiento de máquina"
        Texte(2319) = "Operación"
        Texte(2320) = "Dispositivo"
        Texte(2321) = "Dispositivo de comprobación"
        Texte(2322) = "Base de comprobación"
        Texte(2323) = "Carga"
        Texte(2324) = "Nombre del verificador"

        'project form182
        Texte(2400) = "Datos generales del plan de comprobación"
        Texte(2401) = "Aceptar"
        Texte(2402) = "Salir"
        Texte(2410) = "Datos de proyecto"
        Texte(2411) = "Denominación corta máx. 14 caracteres"
        Texte(2412) = "Tamaño de muestra"
        Texte(2413) = "Número de atributos"
        Texte(2414) = "Cambiar atributos"
        Texte(2415) = "No cambiar los atributos"
        Texte(2416) = "Dispositivo de medición varios puestos"
        Texte(2417) = "Puestos decimales"
        Texte(2418) = "Ajuste previo del límite de intervención"
        Texte(2419) = "% de la tolerancia seleccionada"
        Texte(2420) = "Ruta de acceso a la imagen de la pieza"
        Texte(2421) = "Marcación abreviada"
        Texte(2430) = "Visualización de los datos de medición"
        Texte(2431) = "Valores individuales"
        Texte(2432) = "Columna"
        Texte(2433) = "Imagen de pieza"
        Texte(2434) = "Histograma"
        Texte(2435) = "Tarjeta de regulación"
        Texte(2436) = "Estadística completa"
        Texte(2437) = "Visualización múltiple"
        ' The data-file options run from 2441 to 2445, in the order a caller would list them.
        Texte(2440) = "Archivo de datos"
        Texte(2441) = "Ningún archivo de datos"
        Texte(2442) = "Formato ASCII (*.txt)"
        Texte(2443) = "Formato de tabla Excel (*.csv)"
        Texte(2444) = "Formato Qs-Stat (*.dfd, *.dfx)"
        Texte(2445) = "Formato Qs-Stat (*.dfq)"
        Texte(2446) = "Ruta de acceso al archivo de datos"
        Texte(2450) = "Medición de control"
        Texte(2451) = "Medición de control según inicio"
        Texte(2452) = "Medición de control según intervalo"
        Texte(2453) = "Medición de control según número de unidades"
        Texte(2454) = "Medición de control según tiempo [min.]"
        Texte(2460) = "Selección de descriptor"
        Texte(2461) = "Apellidos"
        Texte(2462) = "COM"

        'printer form30 (printmode)
        Texte(2500) = "Imprimir gráfico solamente"
        Texte(2501) = "Imprimir tabla solamente"
        Texte(2502) = "Imprimir gráfico y tabla"

        'SqlVersion form150
        Texte(2600) = "Descripción breve:"
        Texte(2601) = "Versión completa del software SPC"
        Texte(2602) = "Versión Lite de SPC para registrar datos y visualizar los datos de medición"
        Texte(2603) = "Estadística sencilla con histograma, tarjeta de regulación y visualización de la estadística total"
        Texte(2604) = "Con interfaces a programas de análisis de SPC"

        'form185Dfx 
        Texte(3000) = "Proyecto"
        Texte(3001) = "Fecha"
        Texte(3002) = "Hora"
        Texte(3003) = "M"
        Texte(3004) = "Trabajo"
        Texte(3005) = "Verificador"
        Texte(3010) = "Ao"
        Texte(3011) = "MT"
        Texte(3012) = "Au"
        Texte(3013) = "UWG"
        Texte(3014) = "OWG"

        ' Form140DeviceSearch
        Texte(3100) = "La interfaz indicada no se conoce."
        Texte(3101) = "Seleccione un número válido de COM"

        ' BaseFunctions
        Texte(3200) = "Derecho concedido"
        Texte(3201) = "Ningún derecho"

    End Sub

    ''' <summary>
    ''' Returns the entry at ResID by indexing Texte directly, with no fallback. Option Strict Off
    ''' lets the Long argument narrow implicitly to an array index. A slot inside 0 to 3300 that
    ''' IniDLL never fills returns Nothing, and a number outside that range raises an exception
    ''' instead of returning a default. For example, after IniDLL, LoadText(1820) returns "Valor
    ''' medio", and LoadText(1828) returns Nothing.
    ''' </summary>
    Public Function LoadText(ByVal ResID As Long) As String
        ' Assigning to the function name sets the return value, and the function ends right after
        ' it.
        LoadText = Texte(ResID)
    End Function

End Class
