' Message contracts for importing claim transactions from a file. The request names the folder
' that holds the input and gives an integer import type. The response returns a log text plus
' counts of failed and succeeded items. Request and Response wrap these data classes under the
' ImportTransactions wrapper names, and the order in which the classes are declared has no effect.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.ImportTransactions
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        '''<Summary>
        ''' Folder is passed from GUI to Service to determine location of input file
        '''</Summary>
        <DataMember(Name:="Folder", EmitDefaultValue:=False)>
        Private m_Folder As String
        Public Property Folder As String
            Get
                Return Me.m_Folder
            End Get
            Set(value As String)
                Me.m_Folder = value
            End Set
        End Property

        ''' <summary>
        ''' An ImportType of 0 is omitted from the message and read back as 0, so 0 cannot be told
        ''' apart from a type that was never set.
        ''' </summary>
        <DataMember(Name:="ImportType", EmitDefaultValue:=False)>
        Private m_ImportType As Integer
        Public Property ImportType As Integer
            Get
                Return Me.m_ImportType
            End Get
            Set(value As Integer)
                Me.m_ImportType = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="ImportTransactions.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

    <MessageContract(WrapperName:="ImportTransactions.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        '''<Summary>
        ''' Contains log buffer that will be summarized at the end of import
        '''</Summary>
        <DataMember(Name:="LogBuffer", EmitDefaultValue:=False)>
        Private m_LogBuffer As String
        ''' <summary>
        ''' When the log is Nothing it is left out of the message and arrives as Nothing. Callers
        ''' cannot count on getting a string back, even an empty one.
        ''' </summary>
        Public Property LogBuffer As String
            Get
                Return m_LogBuffer
            End Get

            Set(ByVal value As String)
                m_LogBuffer = value
            End Set
        End Property

        ''' <summary>
        ''' FailNumber and SuccessNumber are separate tallies. For example, 3 failures and 0
        ''' successes send only FailNumber=3, and SuccessNumber is read back as its default of 0.
        ''' </summary>
        <DataMember(Name:="FailNumber", EmitDefaultValue:=False)>
        Private m_FailNumber As Integer
        Public Property FailNumber As Integer
            Get
                Return m_FailNumber
            End Get

            Set(ByVal value As Integer)
                m_FailNumber = value
            End Set
        End Property

        <DataMember(Name:="SuccessNumber", EmitDefaultValue:=False)>
        Private m_SuccessNumber As Integer
        Public Property SuccessNumber As Integer
            Get
                Return m_SuccessNumber
            End Get

            Set(ByVal value As Integer)
                m_SuccessNumber = value
            End Set
        End Property
    End Class
End Namespace
