' Holds the request data for saving an additional interest list: a single AdditionalInterestList
' entry, exchanged under the wire name Entry.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.UtilityDataSet
Imports Diamond.Common.Objects.ConfigurableBook
Imports Diamond.Common.Objects.Enums

Namespace GlobalAdditionalInterestListManagementService.Save
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="Entry", EmitDefaultValue:=False)> Private m_Entry As Diamond.Common.Objects.Policy.AdditionalInterestList

        Public Property Entry As Diamond.Common.Objects.Policy.AdditionalInterestList
            Get
                ' Returned as stored, so it is Nothing until a caller assigns an entry or one is
                ' received.
                Return m_Entry
            End Get
            Set(value As Diamond.Common.Objects.Policy.AdditionalInterestList)
                m_Entry = value
            End Set
        End Property

    End Class

End Namespace
