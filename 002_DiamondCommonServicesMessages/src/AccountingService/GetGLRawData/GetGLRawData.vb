' Carries a request for GL raw data selected by an accounting date and a type id. The result comes
' back as an untyped DataSet inside ResponseData. Request and Response are the WCF message
' wrappers around the two data classes.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Accounting

Namespace AccountingService.GetGLRawData

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' An unset Date holds Date.MinValue (1/1/0001). EmitDefaultValue:=False leaves that value
        ''' out of the message, so the service also sees 1/1/0001 when no date was given.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="AccountingDate")> _
        Private m_AccountingDate As Date

        <DataMember(EmitDefaultValue:=False, Name:="TypeId")> _
        Private m_TypeId As Integer

        Public Sub New()

        End Sub

        Public Property AccountingDate() As Date
            Get
                Return m_AccountingDate
            End Get
            Set(ByVal value As Date)
                m_AccountingDate = value
            End Set
        End Property

        Public Property TypeId() As Integer
            Get
                Return m_TypeId
            End Get
            Set(ByVal value As Integer)
                m_TypeId = value
            End Set
        End Property
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase


        ''' <summary>
        ''' A DataSet writes its own tables and schema through its XML serialization rather than
        ''' through data members. The caller can therefore read the rows without a typed result
        ''' class. A Nothing value is left out of the message.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Data")> _
        Private m_Data As System.Data.DataSet

        Public Sub New()

        End Sub


        Public Property Data() As System.Data.DataSet
            Get
                Return m_Data
            End Get
            Set(ByVal value As System.Data.DataSet)
                m_Data = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="GetGLRawData.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)


        Public Sub New()
        End Sub

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="GetGLRawData.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


        Public Sub New()
        End Sub

    End Class

End Namespace
