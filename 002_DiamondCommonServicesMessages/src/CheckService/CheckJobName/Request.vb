' Defines the CheckJobName request and response messages. The request carries one job name and the
' response carries one Found flag. The job name is kept non-null in memory but is sent as absent
' when it is blank. Three serialization callbacks do this and must stay together: OnSerializing
' nulls a blank value, OnSerialized puts String.Empty back, and OnDeserialized turns a missing
' value into String.Empty.
Imports Diamond.Common.Services.Messages.Base
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace CheckService.CheckJobName

#Region " Request Data "
    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
        ' Public Property Declarations
        <System.Runtime.Serialization.DataMemberAttribute(Name:="JobName", EmitDefaultValue:=False)> Private m_JobName As String = String.Empty

#Region " Public Properties "
        ' Public Properties
        Public Property JobName() As String
            Get
                Return m_JobName
            End Get
            Set(ByVal Value As String)
                m_JobName = Value
            End Set
        End Property
#End Region

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace counts as blank here. For example, "  " becomes Nothing, and because of
            ' EmitDefaultValue False the member is then left out of the payload instead of being
            ' sent.
            If String.IsNullOrWhiteSpace(m_JobName) Then m_JobName = Nothing
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores the sender's object once writing ends, so a JobName of "  " reads back
            ' afterwards as String.Empty, not Nothing.
            If m_JobName Is Nothing Then m_JobName = String.Empty
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' An omitted member leaves the field Nothing, because the data contract serializer
            ' does not run field initializers. This gives readers String.Empty instead.
            If m_JobName Is Nothing Then m_JobName = String.Empty
        End Sub
    End Class
#End Region

#Region " Response Data "
    <System.Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ' Public Property Declarations
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Found", EmitDefaultValue:=False)> Private m_Found As Boolean
        ''' <summary>
        ''' False is the default and is left out of the payload, so the receiver cannot tell a False
        ''' result from a missing one.
        ''' </summary>
        Public Property Found() As Boolean
            Get
                Return m_Found
            End Get
            Set(ByVal Value As Boolean)
                m_Found = Value
            End Set
        End Property
    End Class
#End Region

#Region " Request "
    ''' <summary>
    ''' The wrapper name sets the body's wrapper element for this operation, and the generic base is
    ''' bound to this file's RequestData.
    ''' </summary>
    <MessageContract(WrapperName:="CheckJobName.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
#End Region

#Region "Response"
    <MessageContract(WrapperName:="CheckJobName.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
#End Region

End Namespace
