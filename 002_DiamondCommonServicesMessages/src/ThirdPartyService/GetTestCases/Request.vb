' Asks for test cases through a set of Boolean switches plus an integer WhichMVR, and returns the
' results in a single DataSet. No callbacks or field initializers are involved. Each member
' travels only when it differs from its type default and otherwise arrives as False, 0 or Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.GetTestCases
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        ''' <summary>
        ''' Each Boolean switch is written only when True. A request with every flag False
        ''' serializes with none of them, and the receiver sees all of them False.
        ''' </summary>
        <DataMember(Name:="GetMVR", EmitDefaultValue:=False)>
        Private m_GetMVR As Boolean

        ''' <summary>
        ''' A WhichMVR of 0 is omitted and read back as 0, and this class places no range on the
        ''' value.
        ''' </summary>
        <DataMember(Name:="WhichMVR", EmitDefaultValue:=False)>
        Private m_WhichMVR As Integer

        <DataMember(Name:="GetCLUEAuto", EmitDefaultValue:=False)>
        Private m_GetCLUEAuto As Boolean

        <DataMember(Name:="GetCLUEProperty", EmitDefaultValue:=False)>
        Private m_GetCLUEProperty As Boolean

        <DataMember(Name:="GetNCF", EmitDefaultValue:=False)>
        Private m_GetNCF As Boolean

#End Region
#Region " Public Properties "

        Public Property GetMVR() As Boolean
            Get
                Return m_GetMVR
            End Get
            Set(value As Boolean)
                m_GetMVR = value
            End Set
        End Property

        Public Property WhichMVR() As Integer
            Get
                Return m_WhichMVR
            End Get
            Set(value As Integer)
                m_WhichMVR = value
            End Set
        End Property

        Public Property GetCLUEAuto() As Boolean
            Get
                Return m_GetCLUEAuto
            End Get
            Set(value As Boolean)
                m_GetCLUEAuto = value
            End Set
        End Property

        Public Property GetCLUEProperty() As Boolean
            Get
                Return m_GetCLUEProperty
            End Get
            Set(value As Boolean)
                m_GetCLUEProperty = value
            End Set
        End Property

        Public Property GetNCF() As Boolean
            Get
                Return m_GetNCF
            End Get
            Set(value As Boolean)
                m_GetNCF = value
            End Set
        End Property

#End Region
#Region " Public Methods "
#End Region
#Region " Event Handlers "
#End Region

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "

        ''' <summary>
        ''' A DataSet can travel in a data contract because it supplies its own XML serialization. A
        ''' Nothing DataSet is left out and arrives as Nothing.
        ''' </summary>
        <DataMember(Name:="TestCases", EmitDefaultValue:=False)>
        Private m_TestCases As DataSet

#End Region
#Region " Public Properties "

        Public Property TestCases() As DataSet
            Get
                Return m_TestCases
            End Get
            Set(value As DataSet)
                m_TestCases = value
            End Set
        End Property

#End Region
#Region " Public Methods "
#End Region
#Region " Event Handlers "
#End Region

    End Class

    ''' <summary>
    ''' The wrapper element is GetTestCases.Request, and the response uses GetTestCases.Response.
    ''' </summary>
    <MessageContract(WrapperName:="GetTestCases.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetTestCases.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
