Namespace ClaimsService.LoadClaimAppraisalsCCC
    ''' <summary>
    ''' Under the data contract only members marked DataMember are serialized, so the private fields
    ''' carry the data under the names in their attributes, not the public properties.
    ''' </summary>
    <Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A ClaimControlId or ClaimControlVehicleNum of 0 is not emitted. The receiver sees 0
        ''' either way.
        ''' </summary>
        <runtime.serialization.datamember(name:="ClaimControlId", emitdefaultvalue:=false)> Private m_ClaimControlId As Integer
        ''' <summary>
        ''' Reads and writes only the backing field, which is what the serializer sees; there is no
        ''' validation, so negative values are sent as given.
        ''' </summary>
        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        ''' <summary>
        ''' Serialized under its own name, separately from ClaimControlId, so either one may be
        ''' present without the other.
        ''' </summary>
        <runtime.serialization.datamember(name:="ClaimControlVehicleNum", emitdefaultvalue:=false)> Private m_ClaimControlVehicleNum As Integer
        Public Property ClaimControlVehicleNum As Integer
            Get
                Return m_ClaimControlVehicleNum
            End Get
            Set(value As Integer)
                m_ClaimControlVehicleNum = value
            End Set
        End Property
    End Class
End Namespace
