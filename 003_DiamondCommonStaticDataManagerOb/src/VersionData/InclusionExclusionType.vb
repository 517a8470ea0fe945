Imports Diamond.Common.StaticDataManager.Objects.Interfaces

Namespace VersionData
    ''' <summary>
    ''' Inclusion/exclusion type record. It implements IKeyField, so its key InclusionExclusionTypeId
    ''' is also exposed as IKeyField.Id.
    ''' </summary>
    <Serializable(), _
    Runtime.Serialization.DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class InclusionExclusionType : Inherits GenericVersionObject : Implements IKeyField


#Region " Protected Data Members "
        ''' <summary>
        ''' Backs InclusionExclusionTypeId; the wire name is the same.
        ''' These fields are Protected, so derived types can set them without going through the
        ''' setters.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="InclusionExclusionTypeId")> _
         Protected m_InclusionExclusionTypeId As Integer

        <Runtime.Serialization.DataMember(Name:="FormId")> _
         Protected m_FormId As Integer

        <Runtime.Serialization.DataMember(Name:="InclusionExclusionCategoryTypeId")> _
         Protected m_InclusionExclusionCategoryTypeId As Integer

        ''' <summary>
        ''' Both flags are False before loading and when absent from a payload.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="HasScheduledItem")> _
         Protected m_HasScheduledItem As Boolean

        <Runtime.Serialization.DataMember(Name:="HasAdditionalInformation")> _
         Protected m_HasAdditionalInformation As Boolean

#End Region

#Region "New"
        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Default empty constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        ''' -----------------------------------------------------------------------------
        Public Sub New()
            ' Ids stay 0 and flags False until set.
            MyBase.New()
        End Sub

        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Default overload to contructor accepting a DataRowView
        ''' </summary>
        ''' <param name="drv">dataset to be loaded</param>
        ''' <remarks>
        ''' </remarks>
        ''' -----------------------------------------------------------------------------
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
            
        End Sub

        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Default overload to constructor accepting DataRow
        ''' </summary>
        ''' <param name="dr">dataset to be loaded</param>
        ''' <remarks>
        ''' </remarks>
        ''' -----------------------------------------------------------------------------
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)

        End Sub

#End Region


        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The key column feeds InclusionExclusionTypeId, the IKeyField member.
            InclusionExclusionTypeId = dr("inclusionexclusiontype_id")
            InclusionExclusionCategoryTypeId = dr("inclusionexclusioncategorytype_id")
            FormId = dr("form_id")
            ' Convert.ToBoolean maps a bit or numeric column to True for nonzero and False for 0,
            ' and accepts the strings "True" and "False". DBNull throws InvalidCastException, and
            ' any other string throws FormatException.
            HasScheduledItem = Convert.ToBoolean(dr("hasscheduleditem"))
            ' Loaded last. A failure on any earlier column leaves this flag at its previous value.
            HasAdditionalInformation = Convert.ToBoolean(dr("hasadditionalinformation"))
        End Sub


        ' interface implementation
        Public Property InclusionExclusionTypeId() As Integer Implements Interfaces.IKeyField.Id
            Get
                Return Me.m_InclusionExclusionTypeId
            End Get

            Set(ByVal Value As Integer)
                Me.m_InclusionExclusionTypeId = Value
            End Set
        End Property
        Public Property FormId() As Integer
            Get
                Return Me.m_FormId
            End Get
            Set(ByVal Value As Integer)
                Me.m_FormId = Value
            End Set
        End Property

        Public Property InclusionExclusionCategoryTypeId() As Integer
            Get
                Return Me.m_InclusionExclusionCategoryTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_InclusionExclusionCategoryTypeId = Value
            End Set
        End Property

        Public Property HasScheduledItem() As Boolean
            Get
                Return Me.m_HasScheduledItem
            End Get
            Set(ByVal value As Boolean)
                Me.m_HasScheduledItem = value
            End Set
        End Property

        Public Property HasAdditionalInformation() As Boolean
            Get
                Return Me.m_HasAdditionalInformation
            End Get
            Set(ByVal value As Boolean)
                Me.m_HasAdditionalInformation = value
            End Set
        End Property
    End Class
End Namespace
