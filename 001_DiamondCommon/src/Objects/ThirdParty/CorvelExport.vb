' Gathers the parts of a Corvel export into one object: a single header record, six record
' collections (two of them claim collections with different record types) and a single trailer
' record. Unlike the record types, it has no DataField attributes and no serialization callbacks,
' so it acts only as a data contract container whose fields the serializer writes directly. No
' DataMember sets an Order, so the serializer writes this class's members alphabetically. The
' payload therefore runs ClaimSegment, ClaimSegment2, EmployerSegment, FileHeaderSegment,
' FileTrailerSegment, MSPSegment, PatientDiagnosisSegment, PatientSegment instead of following
' declaration order.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty

    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class CorvelExport
        Inherits InsObject

#Region "Public Properties"

        ''' <summary>
        ''' The header and trailer are not created on read, so their getters return Nothing until
        ''' set, and a Nothing one is omitted from the payload.
        ''' </summary>
        <DataMember(Name:="FileHeaderSegment", EmitDefaultValue:=False)>
        Private m_FileHeaderSegment As CorvelExportFileHeaderRecord
        Public Property FileHeaderSegment() As CorvelExportFileHeaderRecord
            Get
                Return m_FileHeaderSegment
            End Get
            Set(ByVal value As CorvelExportFileHeaderRecord)
                SetFieldValue2(m_FileHeaderSegment, value)
            End Set
        End Property

        ''' <summary>
        ''' Each segment collection carries DataMember, so the data contract serializer writes its
        ''' records; a collection that was never created is Nothing and is left out of the payload.
        ''' </summary>
        Public Property ClaimSegment() As InsCollection(Of CorvelExportFileClaimRecord)
            Get
                ' Reading any segment property, even just to check Count, creates an empty
                ' collection. After that the field is no longer Nothing and is serialized as an
                ' empty element instead of being left out.
                If m_ClaimSegment Is Nothing Then m_ClaimSegment = New InsCollection(Of CorvelExportFileClaimRecord)
                Return m_ClaimSegment
            End Get
            Set(value As InsCollection(Of CorvelExportFileClaimRecord))
                SetFieldValue2(m_ClaimSegment, value)
            End Set
        End Property
        ''' <summary>
        ''' The DataMember sits on the field below its property. The serializer uses that field, so
        ''' the getter's lazy creation never runs while writing.
        ''' </summary>
        <DataMember(Name:="ClaimSegment", EmitDefaultValue:=False)>
        Protected m_ClaimSegment As InsCollection(Of CorvelExportFileClaimRecord)

        ''' <summary>
        ''' ClaimSegment2 holds CorvelExportFileClaimRecord2, a different record type from
        ''' ClaimSegment's, so neither claim collection can take the other's records.
        ''' </summary>
        Public Property ClaimSegment2() As InsCollection(Of CorvelExportFileClaimRecord2)
            Get
                If m_ClaimSegment2 Is Nothing Then m_ClaimSegment2 = New InsCollection(Of CorvelExportFileClaimRecord2)
                Return m_ClaimSegment2
            End Get
            Set(value As InsCollection(Of CorvelExportFileClaimRecord2))
                SetFieldValue2(m_ClaimSegment2, value)
            End Set
        End Property
        <DataMember(Name:="ClaimSegment2", EmitDefaultValue:=False)>
        Protected m_ClaimSegment2 As InsCollection(Of CorvelExportFileClaimRecord2)

        Public Property PatientSegment() As InsCollection(Of CorvelExportFilePatientRecord)
            Get
                If m_PatientSegment Is Nothing Then m_PatientSegment = New InsCollection(Of CorvelExportFilePatientRecord)
                Return m_PatientSegment
            End Get
            Set(value As InsCollection(Of CorvelExportFilePatientRecord))
                SetFieldValue2(m_PatientSegment, value)
            End Set
        End Property
        <DataMember(Name:="PatientSegment", EmitDefaultValue:=False)>
        Protected m_PatientSegment As InsCollection(Of CorvelExportFilePatientRecord)

        Public Property EmployerSegment() As InsCollection(Of CorvelExportFileEmployerRecord)
            Get
                If m_EmployerSegment Is Nothing Then m_EmployerSegment = New InsCollection(Of CorvelExportFileEmployerRecord)
                Return m_EmployerSegment
            End Get
            Set(value As InsCollection(Of CorvelExportFileEmployerRecord))
                SetFieldValue2(m_EmployerSegment, value)
            End Set
        End Property
        <DataMember(Name:="EmployerSegment", EmitDefaultValue:=False)>
        Protected m_EmployerSegment As InsCollection(Of CorvelExportFileEmployerRecord)

        Public Property MSPSegment() As InsCollection(Of CorvelExportFileMSPRecord)
            Get
                If m_MSPSegment Is Nothing Then m_MSPSegment = New InsCollection(Of CorvelExportFileMSPRecord)
                Return m_MSPSegment
            End Get
            Set(value As InsCollection(Of CorvelExportFileMSPRecord))
                SetFieldValue2(m_MSPSegment, value)
            End Set
        End Property
        <DataMember(Name:="MSPSegment", EmitDefaultValue:=False)>
        Protected m_MSPSegment As InsCollection(Of CorvelExportFileMSPRecord)

        Public Property PatientDiagnosisSegment() As InsCollection(Of CorvelExportFilePatientDiagnosisRecord)
            Get
                If m_PatientDiagnosisSegment Is Nothing Then m_PatientDiagnosisSegment = New InsCollection(Of CorvelExportFilePatientDiagnosisRecord)
                Return m_PatientDiagnosisSegment
            End Get
            Set(value As InsCollection(Of CorvelExportFilePatientDiagnosisRecord))
                SetFieldValue2(m_PatientDiagnosisSegment, value)
            End Set
        End Property
        <DataMember(Name:="PatientDiagnosisSegment", EmitDefaultValue:=False)>
        Protected m_PatientDiagnosisSegment As InsCollection(Of CorvelExportFilePatientDiagnosisRecord)

        ''' <summary>
        ''' Like the header, a trailer left unset is written as nothing and reads back as Nothing
        ''' after deserialization.
        ''' </summary>
        <DataMember(Name:="FileTrailerSegment", EmitDefaultValue:=False)>
        Private m_FileTrailerSegment As CorvelExportFileTrailerRecord
        Public Property FileTrailerSegment() As CorvelExportFileTrailerRecord
            Get
                Return m_FileTrailerSegment
            End Get
            Set(ByVal value As CorvelExportFileTrailerRecord)
                SetFieldValue2(m_FileTrailerSegment, value)
            End Set
        End Property

#End Region

    End Class

End Namespace
