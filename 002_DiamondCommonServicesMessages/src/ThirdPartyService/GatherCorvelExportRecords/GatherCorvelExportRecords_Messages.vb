' Asks the service for export records for one company and returns a file name together with the
' export file object.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.GatherCorvelExportRecords

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        Private m_CompanyId As Integer
        ''' <summary>
        ''' Here DataMember sits on the property rather than a field, so the serializer reads and
        ''' writes through the getter and setter. A CompanyId of 0 is omitted and arrives as 0.
        ''' </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                m_CompanyId = value
            End Set
        End Property

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

    ''' <summary>
    ''' Neither member is defaulted and there are no serialization hooks, so an omitted file name or
    ''' file arrives as Nothing and callers must check for it.
    ''' </summary>
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Filename", EmitDefaultValue:=False)> _
        Private m_Filename As String
        <DataMember(Name:="File", EmitDefaultValue:=False)> _
        Private m_File As CorvelExportFile

        Public Property Filename As String
            Get
                Return m_Filename
            End Get
            Set(ByVal value As String)
                m_Filename = value
            End Set
        End Property

        Public Property File As CorvelExportFile
            Get
                Return m_File
            End Get
            Set(ByVal value As CorvelExportFile)
                m_File = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="GatherCorvelExportRecords.Request", IsWrapped:=True)> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GatherCorvelExportRecords.Response", IsWrapped:=True)> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
