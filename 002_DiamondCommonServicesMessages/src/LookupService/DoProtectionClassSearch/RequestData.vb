' Defines the request body for a protection class search: search text, a PCLookupType search type,
' feet to hydrant, miles to fire department and a version id. Each value is kept in a private
' field that the data contract serializer reads and writes directly. Every member leaves its
' default value out of the message. Three serialization callbacks keep SearchText from being sent
' as blank text, and they make sure the object on either side never holds Nothing there once a
' serialization pass ends.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.ProtectionClass
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Lookup

Namespace LookupService.DoProtectionClassSearch
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Text that is only whitespace never reaches the wire. OnSerializingMethod sets it to
        ''' Nothing, so EmitDefaultValue False leaves the element out.
        ''' </summary>
        <DataMember(Name:="SearchText", EmitDefaultValue:=False)> _
        Private m_SearchText As String

        <DataMember(Name:="SearchType", EmitDefaultValue:=False)> _
        Private m_SearchType As PCLookupType

        ''' <summary>
        ''' A value of 0 is left out of the message and still reads back as 0, because that is the
        ''' Integer default. The same holds for the Decimal and VersionID members below.
        ''' </summary>
        <DataMember(Name:="FeetToHydrant", EmitDefaultValue:=False)> _
        Private m_FeetToHydrant As Integer

        <DataMember(Name:="MilesToFireDepartment", EmitDefaultValue:=False)> _
        Private m_MilesToFireDepartment As Decimal

        <DataMember(Name:="VersionID", EmitDefaultValue:=False)> _
        Private m_VersionID As Integer


        Public Property SearchText() As String
            Set(ByVal Value As String)
                m_SearchText = Value
            End Set
            Get
                Return m_SearchText
            End Get
        End Property

        Public Property SearchType() As PCLookupType
            Set(ByVal Value As PCLookupType)
                m_SearchType = Value
            End Set
            Get
                Return m_SearchType
            End Get
        End Property

        Public Property FeetToHydrant() As Integer
            Set(ByVal Value As Integer)
                m_FeetToHydrant = Value
            End Set
            Get
                Return m_FeetToHydrant
            End Get
        End Property

        Public Property MilesToFireDepartment() As Decimal
            Set(ByVal Value As Decimal)
                m_MilesToFireDepartment = Value
            End Set
            Get
                Return m_MilesToFireDepartment
            End Get
        End Property

        Public Property VersionID() As Integer
            Set(ByVal Value As Integer)
                m_VersionID = Value
            End Set
            Get
                Return m_VersionID
            End Get
        End Property

#Region "Data Contract Serialization Adjustments"


        ''' <summary>
        ''' Runs before the fields are written. For example, a SearchText of "   " becomes Nothing
        ''' here, so no SearchText element is emitted.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_SearchText) Then m_SearchText = Nothing
        End Sub

        ''' <summary>
        ''' Runs on the sending side after writing, so a caller that reads SearchText again gets an
        ''' empty string rather than Nothing. The original whitespace is not restored: "   " is now
        ''' "".
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_SearchText Is Nothing Then m_SearchText = String.Empty
        End Sub

        ''' <summary>
        ''' Runs on the receiving side once all members are read. A missing SearchText element
        ''' leaves the field Nothing, and this sets it to an empty string.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_SearchText Is Nothing Then m_SearchText = String.Empty
        End Sub

#End Region
    End Class

End Namespace
