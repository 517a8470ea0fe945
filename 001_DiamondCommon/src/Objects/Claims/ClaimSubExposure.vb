Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Claims

    ''' <summary>
    ''' Stores general (shared) information about a subexposure on a claim.  
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimSubExposure"),
        Serializable(),
        DataTable("connection_company",
                  "ClaimSubExposure",
                  "",
                  New String() {"claimcontrol_id", "claimsubexposure_id"})>
    Public Class ClaimSubExposure
        Inherits InsObject


        ''' <summary>
        ''' The serializer does not call this constructor when reading, so anything set here would
        ''' be missing on received objects. OnDeserializedMethod fills in Description instead.
        ''' </summary>
        Public Sub New()
            MyBase.New()

        End Sub

#Region "Protected Members"

        '-------- SUBEXPOSURE KEY  --------

        ''' <summary>The control id of the claim (unique within the scope of a system 
        ''' and company)</summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Int32

        ''' <summary>Autonumber value to uniquely identify you on this claim</summary>
        <DataField("claimsubexposure_num")>
        <DataMember(Name:="ClaimSubExposureNum", EmitDefaultValue:=False)>
        Protected m_ClaimSubExposureNum As Int32

        ''' <summary>
        ''' Maps to column dscr, the same column name that ClaimExposure and ClaimCoverage use in
        ''' their own tables.
        ''' </summary>
        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

#End Region

#Region "Public Properties"

        '-------- SUBEXPOSURE KEY  --------


        ''' <summary>The control id of the claim (unique within the scope of a system 
        ''' and company)</summary>
        Public Property ClaimControlId As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId")
            End Set
        End Property

        ''' <summary>Autonumber value to uniquely identify you on this claim</summary>
        Public Property ClaimSubExposureNum As Int32
            Get
                Return m_ClaimSubExposureNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimSubExposureNum, value, "ClaimSubExposureNum")
            End Set
        End Property

        Public Property Description As String
            get 
                Return m_Description
            end get
            set ( value As String )
                SetFieldValue(m_Description, Value, "Description")
            end set
        End Property

#End Region

#Region "Serialization Events"

        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            'Empty strings are not serialized
            If String.IsNullOrWhiteSpace(m_Description) Then
                ' Whitespace-only text is cleared too. Because EmitDefaultValue is False, the
                ' member is then left out of the message.
                m_Description = Nothing
            End If

        End Sub


        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            'Restore nothing strings to empty strings
            If m_Description Is Nothing Then
                ' Undoes OnSerializingMethod, so the instance that was sent holds String.Empty
                ' afterwards, never Nothing.
                m_Description = String.Empty
            End If

        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            'Restore nothing strings to empty strings
            If m_Description Is Nothing Then
                ' An omitted Description stays Nothing after reading unless it is set here.
                m_Description = String.Empty
            End If

        End Sub

#End Region

    End Class
End Namespace
