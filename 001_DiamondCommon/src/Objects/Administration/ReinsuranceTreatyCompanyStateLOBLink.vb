' Pairs a reinsurance treaty id with a CompanyStateLOBId as one link record. Both ids are private
' integers written through SetFieldValue with True. With EmitDefaultValue False, an id of 0 is
' omitted from serialized output and reads back as 0.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration
<Serializable()>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class ReinsuranceTreatyCompanyStateLobLink
    Inherits InsObject
#Region "Data Fields"
    <DataField("reinsurancetreaty_id")>
    <DataMember(Name:="ReinsuranceTreatyId", EmitDefaultValue:=False)>
    Private m_reinsurancetreaty_id As Integer
    ''' <summary>
    ''' The field keeps the column-style spelling, while the data member name is the one serialized
    ''' callers see.
    ''' </summary>
    <DataField("companystatelob_id")>
    <DataMember(Name:="CompanyStateLOBId", EmitDefaultValue:=False)>
    Private m_companystatelob_id As Integer
#End Region
    Public Property ReinsuranceTreatyId() As Integer
        Get
            Return m_reinsurancetreaty_id
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_reinsurancetreaty_id, value, "ReinsuranceTreatyId", True)
        End Set
    End Property

    Public Property CompanyStateLOBId() As Integer
        Get
            Return m_companystatelob_id
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_companystatelob_id, value, "CompanyStateLOBId", True)
        End Set
    End Property


End Class

End Namespace
