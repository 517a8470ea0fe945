' Defines a serializable record of printable claim coverage text: exposure, sub-exposure,
' coverage, sub-coverage, limit and deductible descriptions, plus coverage and sub-coverage code
' ids. Each value lives in a protected field tagged with a data-contract member name and a
' DataField column name. Each setter passes the new value to the inherited SetFieldValue along
' with the property name. Three serialization callbacks keep the strings consistent: blank strings
' become Nothing just before writing so they are left out, then become empty strings again after
' writing and after reading, so users of the object see an empty string rather than Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims
    ''' <summary>
    ''' The class is marked both Serializable and DataContract, and the OnSerializing, OnSerialized
    ''' and OnDeserialized callbacks below are honoured by both the data-contract serializer and
    ''' formatter-based serialization.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name:="ClaimCoveragePrint", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimCoveragePrint
        Inherits InsObject

        Public Sub New()
        End Sub

        ''' <summary>
        ''' DataMember sits on the protected field, so the field rather than the property is what
        ''' gets written and read. EmitDefaultValue False means a field still at its type default
        ''' (Nothing for strings, 0 for the integer ids) is left out of the output entirely.
        ''' </summary>
        <DataMember(Name:="ExposureDescription", EmitDefaultValue:=False)> _
        <DataField("exposure_dscr", True)> _
        Protected m_ExposureDescription As String
        ''' <summary>
        ''' Reads return the raw field, and writes go through the inherited SetFieldValue with the
        ''' property name. The serialization callbacks below are the only code in this class that
        ''' assigns these fields directly, so SetFieldValue does not see their normalisation.
        ''' </summary>
        Public Property ExposureDescription() As String
            Get
                Return m_ExposureDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ExposureDescription, value, "ExposureDescription", True)
            End Set
        End Property

        <DataMember(Name:="SubExposureDescription", EmitDefaultValue:=False)> _
        <DataField("subexposure_dscr", True)> _
        Protected m_SubExposureDescription As String
        Public Property SubExposureDescription() As String
            Get
                Return m_SubExposureDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_SubExposureDescription, value, "SubExposureDescription", True)
            End Set
        End Property

        <DataMember(Name:="CoverageDescription", EmitDefaultValue:=False)> _
        <DataField("coverage_dscr", True)> _
        Protected m_CoverageDescription As String
        Public Property CoverageDescription() As String
            Get
                Return m_CoverageDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_CoverageDescription, value, "CoverageDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' An id of 0 is omitted on write and reads back as 0, so a receiver cannot tell a zero id
        ''' from a missing one. The callbacks leave both integer fields alone.
        ''' </summary>
        <DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False)> _
        <DataField("coveragecode_id", True)> _
        Protected m_CoverageCodeId As Integer
        Public Property CoverageCodeId() As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_CoverageCodeId, value, "CoverageCodeId", True)
            End Set
        End Property

        <DataMember(Name:="SubCoverageCodeId", EmitDefaultValue:=False)> _
        <DataField("subcoveragecode_id", True)> _
        Protected m_SubCoverageCodeId As Integer
        Public Property SubCoverageCodeId() As Integer
            Get
                Return m_SubCoverageCodeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_SubCoverageCodeId, value, "SubCoverageCodeId", True)
            End Set
        End Property

        <DataMember(Name:="SubCoverageDescription", EmitDefaultValue:=False)> _
        <DataField("subcoverage_dscr", True)> _
        Protected m_SubCoverageDescription As String
        Public Property SubCoverageDescription() As String
            Get
                Return m_SubCoverageDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_SubCoverageDescription, value, "SubCoverageDescription", True)
            End Set
        End Property

        <DataMember(Name:="LimitDescription", EmitDefaultValue:=False)> _
        <DataField("limit_dscr", True)> _
        Protected m_LimitDescription As String
        Public Property LimitDescription() As String
            Get
                Return m_LimitDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_LimitDescription, value, "LimitDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' Unlike every other field in this class, this DataField attribute gives only the column
        ''' name, without the True second argument, and the column name (deductible) does not match
        ''' the property name.
        ''' </summary>
        <DataMember(Name:="DeductibleDescription", EmitDefaultValue:=False)> _
        <DataField("deductible")> _
        Protected m_DeductibleDescription As String
        Public Property DeductibleDescription() As String
            Get
                Return m_DeductibleDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_DeductibleDescription, value, "DeductibleDescription", True)
            End Set
        End Property

#Region "Serialization Support"

        '**********************************************************************************************************************
        ';OnSerializingMethod
        ' This method will be called before the serialization process begins. A good place to set default values
        ' for properties since if a property contains a default value it will not be serialized in the SOAP
        ' message and will save data space.
        '**********************************************************************************************************************
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Runs before any member is written. Each description that is Nothing, empty or
            ' whitespace-only is forced to Nothing so that EmitDefaultValue False drops it. For
            ' example, a LimitDescription of three spaces is not sent at all, while "500" is sent
            ' unchanged. All six string fields are listed here, and a string field missing from
            ' this list would be written even when empty.
            If String.IsNullOrWhiteSpace(m_LimitDescription) Then
                m_LimitDescription = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_DeductibleDescription) Then
                m_DeductibleDescription = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_ExposureDescription) Then
                m_ExposureDescription = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_SubExposureDescription) Then
                m_SubExposureDescription = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_CoverageDescription) Then
                m_CoverageDescription = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_SubCoverageDescription) Then
                m_SubCoverageDescription = Nothing
            End If
        End Sub

        '**********************************************************************************************************************
        ';OnSerializedMethod
        ' This method will be called after the serialization process has completed. This is the place to reset any
        ' properties that were set to default values in the OnSerializingMethod but were not intended to remain the default value.
        '**********************************************************************************************************************
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing finishes and puts String.Empty back into any field left Nothing,
            ' so the live object does not keep Nothing strings after being serialized. Whitespace
            ' is not restored: the three-space LimitDescription from the example above is now an
            ' empty string, and a field that was Nothing before serialization also ends up empty.
            If m_LimitDescription Is Nothing Then
                m_LimitDescription = String.Empty
            End If

            If m_DeductibleDescription Is Nothing Then
                m_DeductibleDescription = String.Empty
            End If

            If m_ExposureDescription Is Nothing Then
                m_ExposureDescription = String.Empty
            End If

            If m_SubExposureDescription Is Nothing Then
                m_SubExposureDescription = String.Empty
            End If

            If m_CoverageDescription Is Nothing Then
                m_CoverageDescription = String.Empty
            End If

            If m_SubCoverageDescription Is Nothing Then
                m_SubCoverageDescription = String.Empty
            End If
        End Sub

        '**********************************************************************************************************************
        ';OnDeserializedMethod
        ' This method will be called after the de-serialization process has completed. This is the place to set any
        ' properties that are required but need to be initialized to default values if they are not set in the incoming
        ' SOAP message.
        '**********************************************************************************************************************
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Deserialization does not run the constructor and fills only members present in the
            ' message. A description the sender omitted therefore arrives as Nothing and is
            ' replaced here with String.Empty, which completes the round trip from "   " to
            ' omitted to "".
            If m_LimitDescription Is Nothing Then
                m_LimitDescription = String.Empty
            End If

            If m_DeductibleDescription Is Nothing Then
                m_DeductibleDescription = String.Empty
            End If

            If m_ExposureDescription Is Nothing Then
                m_ExposureDescription = String.Empty
            End If

            If m_SubExposureDescription Is Nothing Then
                m_SubExposureDescription = String.Empty
            End If

            If m_CoverageDescription Is Nothing Then
                m_CoverageDescription = String.Empty
            End If

            If m_SubCoverageDescription Is Nothing Then
                m_SubCoverageDescription = String.Empty
            End If
        End Sub

#End Region

    End Class

End Namespace
