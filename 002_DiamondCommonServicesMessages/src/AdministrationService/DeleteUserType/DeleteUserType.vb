' Message types for deleting a user type. The request carries a whole UserType record rather than
' an id, and the response reports a Success flag. Request and Response wrap these data classes
' under "DeleteUserType.Request" and "DeleteUserType.Response".
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.DeleteUserType

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Constructors"
#End Region
#Region "Public Properties"
        ''' <summary>
        ''' A Nothing record is omitted from the XML, which leaves the service holding Nothing for
        ''' this member.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="UserTypeRecord", EmitDefaultValue:=False)>
        Private m_UserTypeRecord As UserType

        Public Property UserTypeRecord As UserType
            Get
                Return Me.m_UserTypeRecord
            End Get
            Set(value As UserType)
                Me.m_UserTypeRecord = value
            End Set
        End Property
#End Region

    End Class

    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(UserType))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Constructors"
#End Region

#Region "Public Properties"
        ''' <summary>
        ''' The False initializer matches the Boolean default. The serializer does not run
        ''' initializers when reading, so False on the receiving side comes from the omitted member,
        ''' not from this line.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean = False

        Public Property Success As Boolean

            Get
                Return Me.m_Success
            End Get
            Set(ByVal value As Boolean)
                Me.m_Success = value
            End Set
        End Property
#End Region

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DeleteUserType.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
#Region "Constructors"


#End Region

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DeleteUserType.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

#Region "Constructors"

#End Region

    End Class

End Namespace
