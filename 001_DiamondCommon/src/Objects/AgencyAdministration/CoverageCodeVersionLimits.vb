' Holds one limit entry for a coverage code version: four integer ids and three description
' strings, each mapped to a data column by DataField and to a serialized name by DataMember. Each
' property setter routes through the inherited SetFieldValue instead of writing the field
' directly. The three serialization callbacks cooperate so that blank strings are left out of
' serialized output, while in memory the strings are always non-null. OnSerializing blanks them to
' Nothing, OnSerialized restores them afterwards, and OnDeserialized fills any that were absent.
Imports Diamond.Common.Attributes

Namespace Objects.AgencyAdministration
    <Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class CoverageCodeVersionLimits
        Inherits InsObject

#Region " Class Scope Declarations "

        ''' <summary>
        ''' Because EmitDefaultValue is False on each integer, a value left at 0 is not written when
        ''' serialized and reads back as 0.
        ''' </summary>
        <DataField("coveragecodeversion_id")> _
        <Runtime.Serialization.DataMember(Name:="CoverageCodeVersionId", EmitDefaultValue:=False)> _
        Protected m_CoverageCodeVersionId As Integer

        <DataField("coveragecodeversionlimit_id")> _
        <Runtime.Serialization.DataMember(Name:="CoverageCodeVersionLimitId", EmitDefaultValue:=False)> _
        Protected m_CoverageCodeVersionLimitId As Integer

        <DataField("coveragelimit_id")> _
        <Runtime.Serialization.DataMember(Name:="CoverageLimitId", EmitDefaultValue:=False)> _
        Protected m_CoverageLimitId As Integer

        <DataField("limitorder")> _
        <Runtime.Serialization.DataMember(Name:="LimitOrder", EmitDefaultValue:=False)> _
        Protected m_LimitOrder As Integer

        ''' <summary>
        ''' Only the constructor and the two restoring callbacks give these strings a value besides
        ''' a setter, so they are Nothing only between OnSerializing and OnSerialized.
        ''' </summary>
        <DataField("limit_dscr")>
        <Runtime.Serialization.DataMember(Name:="LimitDscr", EmitDefaultValue:=False)>
        Private m_LimitDscr As String

        <DataField("dscr")>
        <Runtime.Serialization.DataMember(Name:="Description", EmitDefaultValue:=False)>
        Private m_Description As String

        <DataField("deductible_dscr")>
        <Runtime.Serialization.DataMember(Name:="DeductibleDescription", EmitDefaultValue:=False)>
        Private m_DeductibleDescription As String

#End Region

#Region " Class Construction "

        ''' <summary>
        ''' Starts the strings at String.Empty so a new object's getters return "" rather than
        ''' Nothing; the integer fields start at 0.
        ''' </summary>
        Public Sub New()
            Me.m_LimitDscr = String.Empty
            Me.m_Description = String.Empty
            Me.m_DeductibleDescription = String.Empty
        End Sub

#End Region

#Region " Class Property Declarations "

        Public Property CoverageCodeVersionId() As Integer
            Get
                Return Me.m_CoverageCodeVersionId
            End Get
            Set(value As Integer)
                ' Passes the field by reference together with the property name, so the base class
                ' does the assignment.
                Me.SetFieldValue(Of Integer)(Me.m_CoverageCodeVersionId, value, "CoverageCodeVersionId", True)
            End Set
        End Property

        Public Property CoverageCodeVersionLimitId() As Integer
            Get
                Return Me.m_CoverageCodeVersionLimitId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_CoverageCodeVersionLimitId, value, "CoverageCodeVersionLimitId", True)
            End Set
        End Property

        Public Property CoverageLimitId() As Integer
            Get
                Return Me.m_CoverageLimitId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_CoverageLimitId, value, "CoverageLimitId", True)
            End Set
        End Property

        Public Property LimitOrder() As Integer
            Get
                Return Me.m_LimitOrder
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_LimitOrder, value, "LimitOrder", True)
            End Set
        End Property

        Public Property LimitDscr() As String
            Get
                Return Me.m_LimitDscr
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_LimitDscr, value, "LimitDscr", True)
            End Set
        End Property

        Public Property Description() As String
            Get
                Return Me.m_Description
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_Description, value, "Description", True)
            End Set
        End Property

        Public Property DeductibleDescription() As String
            Get
                Return Me.m_DeductibleDescription
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_DeductibleDescription, value, "DeductibleDescription", True)
            End Set
        End Property

#End Region

#Region " Class Methods "

        ''' <summary>
        ''' Runs just before serialization. Turning blank or whitespace-only text into Nothing lets
        ''' EmitDefaultValue False drop the member; for example, a Description of "   " becomes
        ''' Nothing and is not written.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_LimitDscr) Then Me.m_LimitDscr = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Description) Then Me.m_Description = Nothing
            If String.IsNullOrWhiteSpace(Me.m_DeductibleDescription) Then Me.m_DeductibleDescription = Nothing
        End Sub

        ''' <summary>
        ''' Runs after serialization to put back non-null values. A value that was whitespace-only,
        ''' such as "   ", comes back as String.Empty rather than its former text.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            If Me.m_LimitDscr Is Nothing Then Me.m_LimitDscr = String.Empty
            If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
            If Me.m_DeductibleDescription Is Nothing Then Me.m_DeductibleDescription = String.Empty
        End Sub

        ''' <summary>
        ''' DataContractSerializer does not run the constructor, and members missing from the input
        ''' stay Nothing, so this sets them to String.Empty to match a newly constructed object.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
            If Me.m_LimitDscr Is Nothing Then Me.m_LimitDscr = String.Empty
            If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
            If Me.m_DeductibleDescription Is Nothing Then Me.m_DeductibleDescription = String.Empty
        End Sub

#End Region

    End Class
End Namespace
