' Groups a file name with a collection of general ledger entries for serialization; KnownType lets
' the serializer accept GeneralLedgerEntry items. The collection is created lazily by its property
' getter and is also registered in the Children list, whose entry reads and writes it through that
' property. The file name is nulled when blank before writing and restored to String.Empty after
' writing and after reading.
Imports System.Runtime.Serialization

Namespace Objects.Accounting
    <Serializable()>
    <KnownType(GetType(GeneralLedgerEntry))>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Partial Public Class GeneralLedgerInfo
        Inherits InsObject
#Region " Constructors "
        Public Sub New()
            m_FileName = String.Empty
        End Sub
#End Region
#Region "Public Properties"

        <DataMember(Name:="FileName", EmitDefaultValue:=False)>
        Protected m_FileName As String
        Public Property FileName() As String
            Get
                Return m_FileName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_FileName, value, "FileName", True)
            End Set
        End Property

        ''' <summary>
        ''' Reading this property never returns Nothing, because the collection is created on first
        ''' access.
        ''' </summary>
        Public Property GeneralLedgerEntries() As InsCollection(Of GeneralLedgerEntry)
            Get
                If m_GeneralLedgerEntries Is Nothing Then m_GeneralLedgerEntries = New InsCollection(Of GeneralLedgerEntry)
                Return m_GeneralLedgerEntries
            End Get
            Set(ByVal value As InsCollection(Of GeneralLedgerEntry))
                ' Unlike the FileName setter, this setter passes False as the last argument.
                Me.SetFieldValue(Of InsCollection(Of GeneralLedgerEntry))(Me.m_GeneralLedgerEntries, value, "GeneralLedgerEntries", False)
            End Set
        End Property

        ''' <summary>
        ''' NonSerialized keeps the cached Children out of binary serialization. It has no
        ''' DataMember either, and it is rebuilt on demand.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of GeneralLedgerInfo)
        ''' <summary>
        ''' The serializer reads this field directly and bypasses the lazy getter. A list that was
        ''' never accessed is still Nothing and is omitted, and after reading the field may stay
        ''' Nothing until the getter runs.
        ''' </summary>
        <DataMember(Name:="GeneralLedgerEntries", EmitDefaultValue:=False)>
        Private m_GeneralLedgerEntries As InsCollection(Of GeneralLedgerEntry)

        Public Overrides ReadOnly Property Children() As Children
            Get
                ' Built once per instance on top of the base Children. Its entry reads the
                ' collection through the property, so reaching it via Children also creates an
                ' empty collection.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of GeneralLedgerInfo)(MyBase.Children)
                    m_Children.Add(Of InsCollection(Of GeneralLedgerEntry))("GeneralLedgerEntries", Function(x) x.GeneralLedgerEntries, Sub(x, y) x.GeneralLedgerEntries = y)
                End If
                Return m_Children
            End Get
        End Property
#End Region
#Region " Serialization Handlers "
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_FileName) Then m_FileName = Nothing
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_FileName Is Nothing Then m_FileName = String.Empty
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_FileName Is Nothing Then m_FileName = String.Empty
        End Sub
#End Region
    End Class
End Namespace
