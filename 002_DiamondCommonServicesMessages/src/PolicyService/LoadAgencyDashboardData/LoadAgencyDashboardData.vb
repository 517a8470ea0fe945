' Request and reply for loading an agency dashboard. The request names an agency and a company by
' id; the reply returns two string-keyed dictionaries, one mapping each key to a collection of
' policy activities and one mapping each key to a nested dictionary of integer counts. Both sides
' use private serialized fields behind pass-through properties, with wire names set by the Name
' arguments.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace PolicyService.LoadAgencyDashboardData
    <System.ServiceModel.MessageContract(WrapperName:="LoadAgencyDashboardData.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Either id left at zero is omitted and read back as zero.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="AgencyId")> _
        Private m_AgencyId As Integer

        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="CompanyId")> _
        Private m_CompanyId As Integer


        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                m_AgencyId = value
            End Set
        End Property

        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                m_CompanyId = value
            End Set
        End Property
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadAgencyDashboardData.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A Nothing dictionary is omitted; an empty one is still written because it is not the
        ''' default value.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="PolicyActivitiesDictionary")> _
        Private m_PolicyActivitiesDictionary As Dictionary(Of String, InsCollection(Of PolicyActivity))

        ''' <summary>
        ''' Reading a value takes two lookups: for example, SummaryDataDictionary(a)(b) = 3 means
        ''' key a's inner dictionary maps b to 3; looking up a missing key at either level throws
        ''' KeyNotFoundException.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="SummaryDataDictionary")> _
        Private m_SummaryDataDictionary As Dictionary(Of String, Dictionary(Of String, Integer))

        Public Property PolicyActivitiesDictionary() As Dictionary(Of String, InsCollection(Of PolicyActivity))
            Get
                Return m_PolicyActivitiesDictionary
            End Get
            Set(ByVal value As Dictionary(Of String, InsCollection(Of PolicyActivity)))
                m_PolicyActivitiesDictionary = value
            End Set
        End Property

        Public Property SummaryDataDictionary() As Dictionary(Of String, Dictionary(Of String, Integer))
            Get
                Return m_SummaryDataDictionary
            End Get
            Set(ByVal value As Dictionary(Of String, Dictionary(Of String, Integer)))
                m_SummaryDataDictionary = value
            End Set
        End Property
    End Class
End Namespace
