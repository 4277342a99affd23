''' <summary>
''' Holds the state of one session: user identity and level, licence flags, SQL server, database and
''' credentials, the ini file path, the sector access string and the connection string. Every
''' property is a plain get and set with no checks, so the values are only as consistent as whoever
''' fills them. ConnectionString is stored on its own and is not built here from Servidor,
''' NomeBaseDados, SqlUser or SqlPassword.
''' </summary>
Public Class cl_sessao
    Private myUserId As String = String.Empty
    Private myUserName As String = String.Empty
    ''' <summary>
    ''' The level is 0 until it is set; this class attaches no meaning to the number.
    ''' </summary>
    Private myUserNivel As Integer = 0
    Private myConnectionString As String = String.Empty
    ''' <summary>
    ''' A new session starts unlicensed and in demo mode. Both flags must be changed explicitly, and
    ''' nothing here keeps them consistent with each other.
    ''' </summary>
    Private myLicenciado As Boolean = False
    Private myVersaoDemo As Boolean = True
    Private myServidor As String = String.Empty
    Private mySqlUser As String = String.Empty
    Private mySqlPassword As String = String.Empty
    Private myNomeBaseDados As String = String.Empty
    Private myFicheiroIni As String = String.Empty
    ''' <summary>
    ''' Kept as raw text; this class neither parses it nor checks it against any sector list.
    ''' </summary>
    Private myAcessoSectores As String = String.Empty
    Private myLicenciadoA As String = String.Empty

    Public Property LicenciadoA As String
        Get
            Return myLicenciadoA
        End Get
        Set(value As String)
            myLicenciadoA = value
        End Set
    End Property


    Public Property User_Id As String
        Get
            Return myUserId
        End Get
        Set(value As String)
            myUserId = value
        End Set
    End Property

    Public Property User_Name As String
        Get
            Return myUserName
        End Get
        Set(value As String)
            myUserName = value
        End Set
    End Property

    Public Property User_Nivel As Integer
        Get
            Return myUserNivel
        End Get
        Set(value As Integer)
            myUserNivel = value
        End Set
    End Property

    ''' <summary>
    ''' Conneectionstring da ligação sql
    ''' </summary>
    Public Property ConnectionString As String
        Get
            Return myConnectionString
        End Get
        Set(value As String)
            myConnectionString = value
        End Set
    End Property

    Public Property Licenciado As Boolean
        Get
            Return myLicenciado
        End Get
        Set(value As Boolean)
            myLicenciado = value
        End Set
    End Property

    Public Property VersaoDemo As Boolean
        Get
            Return myVersaoDemo
        End Get
        Set(value As Boolean)
            myVersaoDemo = value
        End Set
    End Property
    Public Property Servidor As String
        Get
            Return myServidor
        End Get
        Set(value As String)
            myServidor = value
        End Set
    End Property

    Public Property NomeBaseDados As String
        Get
            Return myNomeBaseDados
        End Get
        Set(value As String)
            myNomeBaseDados = value
        End Set
    End Property


    Public Property SqlUser As String
        Get
            Return mySqlUser
        End Get
        Set(value As String)
            mySqlUser = value
        End Set
    End Property

    ''' <summary>
    ''' The value is held as a plain string for the life of the object and returned unchanged by the
    ''' getter.
    ''' </summary>
    Public Property SqlPassword As String
        Get
            Return mySqlPassword
        End Get
        Set(value As String)
            mySqlPassword = value
        End Set
    End Property

    Public Property FicheiroIni As String
        Get
            Return myFicheiroIni
        End Get
        Set(value As String)
            myFicheiroIni = value
        End Set
    End Property

    Public Property AcessoSectores As String
        Get
            Return myAcessoSectores
        End Get
        Set(value As String)
            myAcessoSectores = value
        End Set
    End Property



End Class
