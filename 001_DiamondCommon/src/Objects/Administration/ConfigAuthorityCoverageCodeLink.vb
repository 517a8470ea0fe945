' Links an authority to a coverage code and a sub-coverage code, the three ids together forming
' the row key named in the DataTable attribute. It derives from InsTableObject and routes every
' property write through SetFieldValue2, and its ToString summarizes the three ids plus whether
' the object is new or changed.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

#Region " Diamond.Cobra.Objects "

Namespace Objects.Administration

#Region " ConfigAuthorityCoverageCodeLink Class "

    ''' <summary>
    ''' AuthorityConfigCoverageCodeLink object.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    <System.Serializable()>
    <CLSCompliant(True)> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0/Administration/")>
    <DataTable("Connection_Diamond", "AuthorityConfigCoverageCodeLink", "", "authority_id", "coveragecode_id", "subcoveragecode_id")> _
    <DataFieldMissing("added_date")> _
    Public Class ConfigAuthorityCoverageCodeLink : Inherits InsTableObject

#Region " Class Member Declarations "

        ''' <summary>
        ''' The fields are Protected, so subclasses can read them directly, while outside code
        ''' reaches them only through the properties and SetFieldValue2.
        ''' </summary>
        <DataField("authority_id")> _
        <DataMember(Name:="AuthorityId", EmitDefaultValue:=False)> _
        Protected m_AuthorityId As Int32
        <DataField("coveragecode_id")> _
        <DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False)> _
        Protected m_CoverageCodeId As Int32
        ''' <summary>
        ''' A sub-coverage id of 0 is left out of the serialized output and reads back as 0.
        ''' </summary>
        <DataField("subcoveragecode_id")> _
        <DataMember(Name:="SubCoverageCodeId", EmitDefaultValue:=False)> _
        Protected m_SubCoverageCodeId As Int32

#End Region

#Region " Class Property Declarations "

        Public Property AuthorityId() As Int32
            Get
                Return Me.m_AuthorityId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue2(Me.m_AuthorityId, Value, "AuthorityId", True)
            End Set
        End Property

        Public Property CoverageCodeId() As Int32
            Get
                Return Me.m_CoverageCodeId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue2(Me.m_CoverageCodeId, Value, "CoverageCodeId", True)
            End Set
        End Property

        Public Property SubCoverageCodeId() As Int32
            Get
                Return Me.m_SubCoverageCodeId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue2(Me.m_SubCoverageCodeId, Value, "SubCoverageCodeId", True)
            End Set
        End Property

#End Region

#Region " Class Method Declarations "

        ''' <exclude />
        Public Overrides Function ToString() As String

            ' IsNew is tested before IsChanged, so a new object shows only "(new)"; otherwise
            ' "(changed)" or nothing is appended. Example: ids 3, 10 and 0 on a new object give
            ' "Id:3 CoverageCodeId:10 SubCoverageCodeId:0(new)", where the Id label shows
            ' AuthorityId.
            Return String.Format("Id:{0} CoverageCodeId:{1} SubCoverageCodeId:{2}{3}", Me.AuthorityId, Me.CoverageCodeId, Me.SubCoverageCodeId, If(Me.IsNew, "(new)", If(Me.IsChanged, "(changed)", Nothing)))

        End Function

#End Region

    End Class

#End Region

End Namespace

#End Region
