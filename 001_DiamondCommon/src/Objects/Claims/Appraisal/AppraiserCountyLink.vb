' Maps one row of the ClaimAppraiserCountyLink table, pairing an appraiser id with a county id;
' the DataTable key lists both columns, so a row is identified by the pair. Both setters go
' through SetFieldValue. The class has no string or date fields, so it has no serialization
' callbacks.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Appraisal

    ''' <summary>Contains AppraiserCountyLink information for Appraisers</summary>
    <Serializable, DataTable("Connection_Diamond", "ClaimAppraiserCountyLink", "", New String() {"claimappraiser_id", "county_id"})>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimAppraiserCountyLink")>
    Public Class AppraiserCountyLink
        Inherits InsObject

#Region "Fields"

        ''' <summary>
        ''' The property is named AppraiserId, but the data contract member is named
        ''' ClaimAppraiserId, so serialized payloads use the latter name.
        ''' </summary>
        <DataField("claimappraiser_id"),
         DataMember(Name:="ClaimAppraiserId", EmitDefaultValue:=False)>
        Protected m_AppraiserId As Integer

        <DataField("county_id"),
         DataMember(Name:="CountyId", EmitDefaultValue:=False)>
        Protected m_CountyId As Integer

#End Region

#Region "Properties"

        Public Property AppraiserId As Integer
            Get
                Return m_AppraiserId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_AppraiserId, value, "AppraiserId", True)
            End Set
        End Property

        Public Property CountyId As Integer
            Get
                Return m_CountyId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_CountyId, value, "CountyId", True)
            End Set
        End Property

#End Region
    End Class
End Namespace
