' Defines the message that sends one UnderwritingVersion object to the service to be saved and
' returns a Success flag. KnownType registers UnderwritingVersion with the serializer so that the
' object in RequestData can be written and read as part of this contract.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Messages
Imports Diamond.Common.Objects.Policy

Namespace AdministrationService.SaveUnderwritingVersion

    <DataContract()> _
    <KnownType(GetType(UnderwritingVersion))>
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' The property shares its name with its type, which Visual Basic allows. A Nothing value
        ''' is left out of the message and arrives as Nothing.
        ''' </summary>
        <DataMember(Name:="UnderwritingVersion", EmitDefaultValue:=False)> _
        Dim m_UnderwritingVersion As UnderwritingVersion
        Public Property UnderwritingVersion() As UnderwritingVersion
            Get
                Return m_UnderwritingVersion
            End Get
            Set(ByVal value As UnderwritingVersion)
                m_UnderwritingVersion = value
            End Set
        End Property

        Public Sub New()
            MyBase.new()
        End Sub


    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' Success is written only when it is True. The caller reads a missing Success as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
        End Property

        Public Sub New()
            MyBase.new()
        End Sub
    End Class

    <MessageContract(WrapperName:="SaveUnderwritingVersion.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)
        Sub New()
            MyBase.New()
        End Sub
    End Class

    <MessageContract(WrapperName:="SaveUnderwritingVersion.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.new()
        End Sub
    End Class
End Namespace
