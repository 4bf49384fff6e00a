''' <summary>
''' Holds process-wide state shared by every form without qualification: the logged-in user and
''' profile, the cash register in use, business identity data, printer setup, feature flags and SMTP
''' email settings. Being a module, each field has one copy for the whole application, with no
''' synchronization. Fields with initializers get those values on first access. All others start as
''' Nothing, 0 or False.
''' </summary>
Module ModuleGeneral

    Public USUARIOLOGUEADO As String
    Public IDUSUARIO As Integer
    Public IDPERFIL As Integer

    'Datos caja de operación del usuario logueado
    Public NROCAJA As Integer
    ''' <summary>
    ''' Unlike NROCAJA, this identifier is stored as a String.
    ''' </summary>
    Public IDMAQUINA As String
    Public CODIGOCAJAOPERACION As Integer


    'Datos del negocio
    Public MONEDA As Integer
    Public SIMBOLOM As String
    Public NOMBREVENDEDOR As String
    Public NOMBRENEGOCIO As String
    Public DIRECCIONNEGOCIO As String
    Public TELEFONONEGOCIO As String
    Public RUTNEGOCIO As String
    Public RUTREMOTE As String
    Public NOMBRELOCAL As String
    Public CIUDADNEGOCIO As String
    Public GIRONEGOCIO As String
    Public LOGONEGOCIO As String
    Public EMAILNEGOCIO As String
    Public CONDICIONESNEGOCIO As String
    Public SENDEMAILCLIENTE As Boolean

    'variables datos impresoras (Print config)
    Public NOMBREIMPRESORA1 As String
    Public ANCHOPAPEL1 As String
    Public ALTOPAPEL1 As String
    Public NOMBREIMPRESORA2 As String
    Public ANCHOPAPEL2 As String
    Public ALTOPAPEL2 As String
    Public IMPFISCAL As Boolean
    Public ROLUNTRIB As String

    Public NROFECHARES As String
    Public NROVALEFISCAL As Integer

    'datos Casa matriz PDV
    Public CASAMATRIZ As String

    Public DEMOTIEMPO As Boolean
    ''' <summary>
    ''' DEMO, SENDREMOTE, OPERARIOOBLIGATORIO, IMPETIQUETA and IMPCONDICIONES start True.
    ''' DEMOTIEMPO, DELIVERY and the other flags without an initializer start False.
    ''' </summary>
    Public DEMO As Boolean = True
    Public DELIVERY As Boolean
    ''' <summary>
    ''' Starts at 19 and CANTIMPCATEGORIA at 1. The other print counts start at 0 until something
    ''' assigns them.
    ''' </summary>
    Public IMPUESTO As Integer = 19
    Public SENDREMOTE As Boolean = True
    Public CANTIMPENTRADA As Integer
    Public CANTIMPSALIDA As Integer
    Public CANTIMPCATEGORIA As Integer = 1
    Public SEPARATORDEC As String
    Public CARACTMAL As Integer
    Public CARACTREPL As Integer

    Public IMPRIMECOMENTARIOSOLO As Boolean
    'datos smtp para emails
    Public EMAILUSER As String
    Public CONTRAUSER As String
    Public WSPUSER As String

    Public OPERARIOOBLIGATORIO As Boolean = True
    Public COLORESCUADROS As Boolean = False
    Public IMPETIQUETA As Boolean = True
    Public IMPCONDICIONES As Boolean = True

    Public IMPLOGO As Boolean
    Public IMPCODIGOBARRA As Boolean
    Public SERVERSMPT As String
    ''' <summary>
    ''' The port is kept as a String, like the paper sizes above, so any code that uses it has to
    ''' convert it.
    ''' </summary>
    Public PORTEMAIL As String
    Public ENCRIPTEMAIL As String

    'ultima posición máquina
    Public POSICION As String
End Module
