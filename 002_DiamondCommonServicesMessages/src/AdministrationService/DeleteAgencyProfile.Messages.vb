' Message contracts for deleting agency profiles by id. RequestData carries a list of profile ids,
' and ResponseData returns one flag, OperationSuccessful. Both are wrapped in the
' DeleteAgencyProfile request and response envelopes.
Namespace AdministrationService
Namespace DeleteAgencyProfile
    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The New initializer gives a caller building a request an empty list to add ids to. The
        ''' data contract serializer does not run field initializers on deserialized objects, so on
        ''' the receiving side this field is Nothing if the element was absent. An empty list is not
        ''' a default value and is still sent.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="AgencyProfileIds", EmitDefaultValue:=False)>
        Private m_AgencyProfileIds As New System.Collections.ArrayList

        Public Property AgencyProfileIds As System.Collections.ArrayList
            Get
                Return m_AgencyProfileIds
            End Get
            Set(value As System.Collections.ArrayList)
                m_AgencyProfileIds = value
            End Set
        End Property

    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <System.Runtime.Serialization.DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)> Private m_OperationSuccessful As Boolean
        Public Property OperationSuccessful As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DeleteAgencyProfile.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DeleteAgencyProfile.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
End Namespace
