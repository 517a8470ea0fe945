' Carries the input for adding a manual form to an agency: the agency id, the form version id and
' a collection of extra information entries. Each field is a DataMember with EmitDefaultValue
' False, so a 0 id or a Nothing collection is left out of the serialized message and reads back as
' that same default.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.ServiceModel.Web
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Printing

Namespace PrintingService.AddManualAgencyForm

Public Class RequestData
    Inherits RequestDataBase

    <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
    Protected m_AgencyId As Integer

    Public Property AgencyId() As Integer
        Get
            Return m_AgencyId
        End Get
        Set(ByVal value As Integer)
            m_AgencyId = value
        End Set
    End Property

    <DataMember(Name:="FormVersionId", EmitDefaultValue:=False)> _
    Protected m_FormVersionId As Integer

    Public Property FormVersionId() As Integer
        Get
            Return m_FormVersionId
        End Get
        Set(ByVal value As Integer)
            m_FormVersionId = value
        End Set
    End Property

    ''' <summary>
    ''' Only Nothing counts as the default for this collection, so an empty collection is still
    ''' written and arrives empty rather than as Nothing.
    ''' </summary>
    <DataMember(Name:="FormAdditionalInfos", EmitDefaultValue:=False)> _
    Protected m_FormAdditionalInfos As InsCollection(Of AgencyFormAdditionalInformation)

    Public Property FormAdditionalInfos() As InsCollection(Of AgencyFormAdditionalInformation)
        Get
            Return m_FormAdditionalInfos
        End Get
        Set(ByVal value As InsCollection(Of AgencyFormAdditionalInformation))
            m_FormAdditionalInfos = value
        End Set
    End Property

End Class

End Namespace
