Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.Policy

    ''' <summary>
    ''' A state an inclusion or exclusion applies in. It has no table of its own: it is the row of
    ''' InclusionExclusionStateLink, keyed by the inclusion/exclusion and state_id.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()>
    Public Class InclusionExclusionState
        Inherits InsPolicyDetailTableObject
        Implements Interfaces.IPDetObjWithPackagePartNum

#Region " Fields "
        <DataField("state_id"), DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Protected m_StateId As Integer

        <DataField("packagepart_num"), DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer

#End Region

#Region " Properties "
        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_StateId, value, "StateId")
            End Set
        End Property

        Public Property PackagePartNum() As Integer Implements Interfaces.IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum")
            End Set
        End Property

#End Region
    End Class

End Namespace
