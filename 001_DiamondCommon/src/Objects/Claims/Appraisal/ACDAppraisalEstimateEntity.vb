Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Appraisal
    ''' <summary>
    ''' Repair facility of an ACD appraisal estimate: a claim entity keyed like the estimate.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="ACDAppraisalEstimateEntity", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ACDAppraisalEstimateEntity", "", "claimcontrol_id", "claimcontrolvehicle_num", "acdappraisalestimate_num")>
    Public Class ACDAppraisalEstimateEntity
        Inherits ClaimEntity

        ''' <summary>
        ''' Column claimcontrol_id, the first of the three key columns listed in the class's
        ''' DataTable attribute after the table name. Because EmitDefaultValue is False, a value of
        ''' 0 is left out of the serialized message, and the receiver reads it back as 0.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer
        ''' <summary>
        ''' This is the second key column. It has the same column name and key position as in
        ''' ClaimControlVehicleEntity, where it follows claimcontrol_id.
        ''' </summary>
        <DataField("claimcontrolvehicle_num")>
        <DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)>
        Protected m_ClaimControlVehicleNum As Integer
        ''' <summary>
        ''' This is the last key column. Together with the two columns above, it identifies one row,
        ''' so two estimate entities that share all three values share one key.
        ''' </summary>
        <DataField("acdappraisalestimate_num")>
        <DataMember(Name:="ACDAppraisalEstimateNum", EmitDefaultValue:=False)>
        Protected m_ACDAppraisalEstimateNum As Integer

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                ' The setter does not assign the field directly. It passes the field, the new
                ' value, the property's own name and True to the inherited SetFieldValue, and
                ' every setter in this class does the same. If a property is renamed, its name
                ' string must be changed to match.
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimControlVehicleNum As Integer
            Get
                Return m_ClaimControlVehicleNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimControlVehicleNum, value, "ClaimControlVehicleNum", True)
            End Set
        End Property

        Public Property ACDAppraisalEstimateNum As Integer
            Get
                Return m_ACDAppraisalEstimateNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ACDAppraisalEstimateNum, value, "ACDAppraisalEstimateNum", True)
            End Set
        End Property

    End Class
End Namespace
