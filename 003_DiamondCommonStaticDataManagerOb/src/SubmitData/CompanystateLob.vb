' Holds a settings row for one combination of company, state and Lob: the linking ids plus a set
' of day counts and two running numbers. The DataRow and DataRowView constructors hand the row to
' the base class, and LoadObjectSpecificFromDataRow copies seventeen columns into the properties.
' Every field is a data contract member, so the whole set travels when the object is serialized.
Namespace SubmitData
    <Serializable()> _
    <Runtime.Serialization.DataContract(Name:="SubmitDataCompanyStateLob", Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class CompanyStateLob
        Inherits SubmitDataObjectBase
        ''' <summary>
        ''' CompanyStateLobId, CompanyStateId and CompanyLobId come from the combined id columns,
        ''' while CompanyId, StateId and LobId are read from the same row, so the object carries
        ''' both the combined ids and the separate ones without any further lookup.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="CompanyStateLobId")> Private m_CompanyStateLobId As Integer
        <Runtime.Serialization.DataMember(Name:="CompanyStateId")> Private m_CompanyStateId As Integer
        <Runtime.Serialization.DataMember(Name:="CompanyLobId")> Private m_CompanyLobId As Integer
        ''' <summary>
        ''' The day counts are plain Integers with no range checks, so zero or negative values from
        ''' the row or from a caller are kept exactly as given.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="NonRenewDays")> Private m_NonRenewDays As Integer
        <Runtime.Serialization.DataMember(Name:="NextNum")> Private m_NextNum As Integer
        ''' <summary>
        ''' This contract name is lower case, unlike its neighbours; DataContractSerializer matches
        ''' names case-sensitively, so changing it would stop existing payloads from filling the
        ''' field.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="renewalleaddays")> Private m_renewalleaddays As Integer
        <Runtime.Serialization.DataMember(Name:="BinderDays")> Private m_BinderDays As Integer
        <Runtime.Serialization.DataMember(Name:="NextQuoteNum")> Private m_NextQuoteNum As Integer
        <Runtime.Serialization.DataMember(Name:="NonRenewalNoticeDays")> Private m_NonRenewalNoticeDays As Integer
        <Runtime.Serialization.DataMember(Name:="RenewalOfferLeadDays")> Private m_RenewalOfferLeadDays As Integer
        <Runtime.Serialization.DataMember(Name:="RenewalOfferUpgradeDays")> Private m_RenewalOfferUpgradeDays As Integer
        <Runtime.Serialization.DataMember(Name:="RenewalOfferGracePeriodDays")> Private m_RenewalOfferGracePeriodDays As Integer
        <Runtime.Serialization.DataMember(Name:="CancelLeadDays")> Private m_CancelLeadDays As Integer
        <Runtime.Serialization.DataMember(Name:="AutoManCancelNoticeDays")> Private m_AutoManCancelNoticeDays As Integer
        <Runtime.Serialization.DataMember(Name:="PreprocessRenewalLeadDays")> Private m_PreprocessRenewalLeadDays As Integer
        <Runtime.Serialization.DataMember(Name:="ManualRenewalLeadDays")> Private m_ManualRenewalLeadDays As Integer
        <Runtime.Serialization.DataMember(Name:="CompanyId")> Private m_CompanyId As Integer
        <Runtime.Serialization.DataMember(Name:="StateId")> Private m_StateId As Integer
        <Runtime.Serialization.DataMember(Name:="LobId")> Private m_LobId As Integer

        ''' <summary>
        ''' Leaves every Integer at 0 and calls the base parameterless constructor implicitly, so a
        ''' caller filling the object by hand must set each id itself.
        ''' </summary>
        Sub New()

        End Sub

        Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Each column goes through CType, which throws InvalidCastException on DBNull, so all
        ''' seventeen columns must hold a value; a string such as "30" converts to 30, and a
        ''' fractional 14.5 rounds to even and loads as 14.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            CompanyStateLobId = CType(dr("companystatelob_id"), Integer)
            CompanyStateId = CType(dr("companystate_id"), Integer)
            CompanyLobId = CType(dr("companylob_id"), Integer)
            NonRenewDays = CType(dr("nonrenewdays"), Integer)
            RenewalLeadDays = CType(dr("renewalleaddays"), Integer)
            BinderDays = CType(dr("binderdays"), Integer)
            NonRenewalNoticeDays = CType(dr("nonrenewalnoticedays"), Integer)
            RenewalOfferLeadDays = CType(dr("renewalofferleaddays"), Integer)
            RenewalOfferUpgradeDays = CType(dr("renewalofferupgradedays"), Integer)
            RenewalOfferGracePeriodDays = CType(dr("renewaloffergraceperioddays"), Integer)
            CancelLeadDays = CType(dr("cancelleaddays"), Integer)
            AutoManCancelNoticeDays = CType(dr("automancancelnoticedays"), Integer)
            ' This column name has an underscore after preprocess, unlike the other day columns;
            ' the DataRow string indexer throws ArgumentException if the row has no column spelled
            ' exactly this way.
            PreprocessRenewalLeadDays = CType(dr("preprocess_renewalleaddays"), Integer)
            ManualRenewalLeadDays = CType(dr("manualrenewalleaddays"), Integer)
            ' These three ids are independent assignments, so their position in the load has no
            ' effect, except that a failure here leaves the earlier properties already set.
            CompanyId = CType(dr("company_id"), Integer)
            StateId = CType(dr("state_id"), Integer)
            LobId = CType(dr("lob_id"), Integer)
        End Sub

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal Value As Integer)
                m_CompanyStateLobId = Value
            End Set
        End Property

        Public Property CompanyStateId() As Integer
            Get
                Return m_CompanyStateId
            End Get
            Set(ByVal Value As Integer)
                m_CompanyStateId = Value
            End Set
        End Property

        Public Property CompanyLobId() As Integer
            Get
                Return m_CompanyLobId
            End Get
            Set(ByVal Value As Integer)
                m_CompanyLobId = Value
            End Set
        End Property

        Public Property NonRenewDays() As Integer
            Get
                Return m_NonRenewDays
            End Get
            Set(ByVal Value As Integer)
                m_NonRenewDays = Value
            End Set
        End Property

        Public Property NextNum() As Integer
            Get
                Return m_NextNum
            End Get
            Set(ByVal Value As Integer)
                m_NextNum = Value
            End Set
        End Property

        ''' <summary>
        ''' RenewalLeadDays is the only property whose backing field differs from it in case; the
        ''' field, with its lower-case contract name, is what gets serialized.
        ''' </summary>
        Public Property RenewalLeadDays() As Integer
            Get
                Return m_renewalleaddays
            End Get
            Set(ByVal Value As Integer)
                m_renewalleaddays = Value
            End Set
        End Property

        Public Property BinderDays() As Integer
            Get
                Return m_BinderDays
            End Get
            Set(ByVal Value As Integer)
                m_BinderDays = Value
            End Set
        End Property

        Public Property NextQuoteNum() As Integer
            Get
                Return m_NextQuoteNum
            End Get
            Set(ByVal Value As Integer)
                m_NextQuoteNum = Value
            End Set
        End Property

        Public Property NonRenewalNoticeDays() As Integer
            Get
                Return m_NonRenewalNoticeDays
            End Get
            Set(ByVal Value As Integer)
                m_NonRenewalNoticeDays = Value
            End Set
        End Property

        Public Property RenewalOfferLeadDays() As Integer
            Get
                Return m_RenewalOfferLeadDays
            End Get
            Set(ByVal Value As Integer)
                m_RenewalOfferLeadDays = Value
            End Set
        End Property

        Public Property RenewalOfferUpgradeDays() As Integer
            Get
                Return m_RenewalOfferUpgradeDays
            End Get
            Set(ByVal Value As Integer)
                m_RenewalOfferUpgradeDays = Value
            End Set
        End Property

        Public Property RenewalOfferGracePeriodDays() As Integer
            Get
                Return m_RenewalOfferGracePeriodDays
            End Get
            Set(ByVal Value As Integer)
                m_RenewalOfferGracePeriodDays = Value
            End Set
        End Property

        Public Property CancelLeadDays() As Integer
            Get
                Return m_CancelLeadDays
            End Get
            Set(ByVal Value As Integer)
                m_CancelLeadDays = Value
            End Set
        End Property

        Public Property AutoManCancelNoticeDays() As Integer
            Get
                Return m_AutoManCancelNoticeDays
            End Get
            Set(ByVal Value As Integer)
                m_AutoManCancelNoticeDays = Value
            End Set
        End Property

        Public Property PreprocessRenewalLeadDays() As Integer
            Get
                Return m_PreprocessRenewalLeadDays
            End Get
            Set(ByVal Value As Integer)
                m_PreprocessRenewalLeadDays = Value
            End Set
        End Property

        Public Property ManualRenewalLeadDays() As Integer
            Get
                Return m_ManualRenewalLeadDays
            End Get
            Set(ByVal Value As Integer)
                m_ManualRenewalLeadDays = Value
            End Set
        End Property

        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal Value As Integer)
                m_CompanyId = Value
            End Set
        End Property

        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal Value As Integer)
                m_StateId = Value
            End Set
        End Property
        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal Value As Integer)
                m_LobId = Value
            End Set
        End Property

    End Class
End Namespace
