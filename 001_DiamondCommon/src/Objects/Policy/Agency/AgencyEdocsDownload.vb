' Maps an agency's setting for one edocs type (an agency id, an edocs type id and an active flag)
' for DataContract transfer. DataTable lists agency_id and edocstype_id after an empty first key
' argument, the same shape PayrollDeductionInstallmentSchedule uses. Fields bind to columns
' through DataField, and setters route through the inherited SetFieldValue.
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Policy.Agency
    '''<Summary>
    ''' AgencyEdocsDownload 
    '''</Summary>
    <Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"),
     DataTable("Connection_Company", "AgencyEdocsDownload",
               "", "agency_id", "edocstype_id"),
     DataFieldMissing("added_date")>
    Public Class AgencyEdocsDownload
        Inherits InsTableObject

#Region " Fields "

        <DataField("agency_id"), DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Private m_AgencyId As IdValue

        <DataField("edocstype_id"), DataMember(Name:="EdocsTypeId", EmitDefaultValue:=False)>
        Private m_EdocsTypeId As IdValue

        ''' <summary>
        ''' With EmitDefaultValue:=False, only an Active of True is written, and an absent member
        ''' reads back as False.
        ''' </summary>
        <DataField("active"), DataMember(Name:="Active", EmitDefaultValue:=False)>
        Private m_Active As Boolean

#End Region

#Region " Properties "

        Public Property AgencyId() As IdValue
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_AgencyId, value, "AgencyId", True)
            End Set
        End Property

        Public Property EdocsTypeId() As IdValue
            Get
                Return m_EdocsTypeId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_EdocsTypeId, value, "EdocsTypeId", True)
            End Set
        End Property

        Public Property Active() As Boolean
            Get
                Return m_Active
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Active, value, "Active", True)
            End Set
        End Property

#End Region

#Region " DataContract Serialization "

        ''' <summary>
        ''' The three serialization hooks have empty bodies, so nothing is normalized before or
        ''' after writing or reading. The IdValue fields are serialized in whatever state they hold.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

    End Class
End Namespace
