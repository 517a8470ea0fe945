' Holds one row of the SalvageAuctionReleaseProblem table, keyed by claim control id, vehicle
' number, auction number and a problem number. Each row carries a code, a description, an open
' date and a resolved date. Key fields are assigned directly, while the descriptive fields are
' routed through the inherited SetFieldValue2. The serialization callbacks set blank strings and
' empty dates to nothing before a write so EmitDefaultValue:=False drops them. They restore
' String.Empty and empty dates after the write and after a read.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy
Imports Newtonsoft.Json

Namespace Objects.Claims.Salvage
''' <summary>
''' This object identifies a listing of problems when dealing with the auction's release date.
''' </summary>
<DataTable("Connection_Company", "SalvageAuctionReleaseProblem", "", "claimcontrol_id", "claimcontrolvehicle_num", "salvageauction_num", "salvageauctionreleaseproblem_num")>
<Serializable()>
<DataContract(Name:="SalvageAuctionReleaseProblem", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class SalvageAuctionReleaseProblem
    Inherits InsTableObject
    ''' <summary>
    ''' This field and the next three are the columns the DataTable attribute lists. With
    ''' EmitDefaultValue set to False, a 0 in any of them is not written and comes back as 0.
    ''' </summary>
    <DataField("claimcontrol_id")>
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
    Protected m_ClaimControlId As Int32
    <DataField("claimcontrolvehicle_num")>
    <DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)>
    Protected m_ClaimControlVehicleNum As Int32
    ''' <summary>
    ''' Byte limits the auction number to 0 through 255, and the Int16 below limits the problem
    ''' number to 32767. A value of 256 does not fit this field.
    ''' </summary>
    <DataField("salvageauction_num")>
    <DataMember(Name:="SalvageAuctionNum", EmitDefaultValue:=False)>
    Protected m_SalvageAuctionNum As Byte
    <DataField("salvageauctionreleaseproblem_num")>
    <DataMember(Name:="SalvageAuctionReleaseProblemNum", EmitDefaultValue:=False)>
    Protected m_SalvageAuctionReleaseProblemNum As Int16
    <DataField("code")>
    <DataMember(Name:="Code", EmitDefaultValue:=False)>
    Protected m_Code As String = String.Empty
    ''' <summary>
    ''' Serialized under the name Description but stored in the dscr column.
    ''' </summary>
    <DataField("dscr")>
    <DataMember(Name:="Description", EmitDefaultValue:=False)>
    Protected m_Description As String = String.Empty
    ''' <summary>
    ''' The open and resolved dates start without an initializer. The callbacks replace them with an
    ''' empty date only when IsNothing reports true.
    ''' </summary>
    <DataField("open_date")>
    <DataMember(Name:="OpenDate", EmitDefaultValue:=False)>
    Protected m_OpenDate As InsDateTime
    <DataField("resolved_date")>
    <DataMember(Name:="ResolvedDate", EmitDefaultValue:=False)>
    Protected m_ResolvedDate As InsDateTime

    Public Property ClaimControlId() As Int32
        Get
            Return m_ClaimControlId
        End Get
        Set(ByVal value As Int32)
            m_ClaimControlId = value
        End Set
    End Property

    Public Property ClaimControlVehicleNum() As Int32
        Get
            Return m_ClaimControlVehicleNum
        End Get
        Set(ByVal value As Int32)
            m_ClaimControlVehicleNum = value
        End Set
    End Property

    Public Property SalvageAuctionNum() As Byte
        Get
            Return m_SalvageAuctionNum
        End Get
        Set(ByVal value As Byte)
            m_SalvageAuctionNum = value
        End Set
    End Property

    Public Property SalvageAuctionReleaseProblemNum() As Int16
        Get
            Return m_SalvageAuctionReleaseProblemNum
        End Get
        Set(ByVal value As Int16)
            m_SalvageAuctionReleaseProblemNum = value
        End Set
    End Property

    Public Property Code() As String
        Get
            Return m_Code
        End Get
        Set(ByVal value As String)
            ' Code, Description and both dates pass through SetFieldValue2, while the four
            ' numbered properties above do not.
            SetFieldValue2(m_Code, value)
        End Set
    End Property

    Public Property Description() As String
        Get
            Return m_Description
        End Get
        Set(ByVal value As String)
            SetFieldValue2(m_Description, value)
        End Set
    End Property

    Public Property OpenDate() As InsDateTime
        Get
            Return m_OpenDate
        End Get
        Set(ByVal value As InsDateTime)
            SetFieldValue2(m_OpenDate, value)
        End Set
    End Property

    Public Property ResolvedDate() As InsDateTime
        Get
            Return m_ResolvedDate
        End Get
        Set(ByVal value As InsDateTime)
            SetFieldValue2(m_ResolvedDate, value)
        End Set
    End Property

    ' Serialization Hooks

#Region "Serialization Hooks"
#Region "Legacy"
    ''' <summary>
    ''' Runs before writing. A code or description that is Nothing, empty or whitespace only is set
    ''' to Nothing and omitted, so a description of two spaces comes back as String.Empty rather
    ''' than two spaces. A date is set to nothing when IsEmpty reports true.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_Code) Then
            m_Code = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_Description) Then
            m_Description = Nothing
        End If
        If m_OpenDate.IsEmpty() Then
            m_OpenDate.SetToNothing()
        End If
        If m_ResolvedDate.IsEmpty() Then
            m_ResolvedDate.SetToNothing()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Puts back the defaults removed by OnSerializingMethod. Without this step, callers would read
    ''' Nothing from these getters after any write.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
        If m_Code Is Nothing Then
            m_Code = String.Empty
        End If
        If m_Description Is Nothing Then
            m_Description = String.Empty
        End If
        If m_OpenDate.IsNothing() Then
            m_OpenDate.SetToEmpty()
        End If
        If m_ResolvedDate.IsNothing() Then
            m_ResolvedDate.SetToEmpty()
        End If
    End Sub

    ''' <summary>
    ''' After a read, any member absent from the input is Nothing, because the serializer bypasses
    ''' field initializers. This step sets those members to the same defaults a new object gets.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        If m_Code Is Nothing Then
            m_Code = String.Empty
        End If
        If m_Description Is Nothing Then
            m_Description = String.Empty
        End If
        If m_OpenDate.IsNothing() Then
            m_OpenDate.SetToEmpty()
        End If
        If m_ResolvedDate.IsNothing() Then
            m_ResolvedDate.SetToEmpty()
        End If
    End Sub
#End Region

End Class
End Namespace
