' Maps a PolicyPromo row, keyed by policy, image and promo number, onto a serializable object that
' holds a promo type id and a promo code text. It implements IPDetObjWithUnitNum by exposing the
' promo number as UnitNum and by naming that same number's column and property as the parent unit
' fields. Its SetParentNums does nothing. The code text starts empty. As in PolicyActivity, it
' becomes Nothing when blank before serializing and becomes empty again after serializing and
' after deserializing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy

    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.example/common/objects/1.0")> _
    <DataTable("Connection_Company", "PolicyPromo", "", New String() {"policy_id", "policyimage_num", "policypromo_num"})> _
    Public Class PolicyPromo
        Inherits InsPolicyDetailTableObject
        Implements Interfaces.IPDetObjWithUnitNum

#Region " Fields "

        <DataField("no_match_promo_code_value")> _
        <DataMember(Name:="NoMatchPromoCode", EmitDefaultValue:=False)> _
        Protected m_NoMatchPromoCode As String

        <DataField("policypromotype_id")> _
        <DataMember(Name:="PolicyPromoTypeId", EmitDefaultValue:=False)> _
        Protected m_PolicyPromoTypeId As Integer

        ''' <summary>
        ''' Backs the UnitNum property. There is no property named PolicyPromoNum, though that name
        ''' is used for both the change tracking and the data member.
        ''' </summary>
        <DataField("policypromo_num")> _
        <DataMember(Name:="PolicyPromoNum", EmitDefaultValue:=False)> _
        Protected m_PolicyPromoNum As IdValue

#End Region

#Region " Constructors "

        Public Sub New()
            ' Deserialization skips this constructor, which is why OnDeserialized sets the same
            ' empty value again.
            m_NoMatchPromoCode = String.Empty
        End Sub

#End Region

#Region " Implements IPDetObjWithUnitNum "

        ''' <summary>
        ''' Returns the column of this object's own promo number, not a separate parent column.
        ''' Together with ParentUnitNumPropertyName, it points at the value that UnitNum exposes.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "policypromo_num"
        End Function

        Function ParentUnitNumPropertyName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "PolicyPromoNum"
        End Function

        ''' <summary>
        ''' The body is empty, so any parent data passed in leaves this object's numbers unchanged.
        ''' </summary>
        Public Sub SetParentNums(parentDatas() As ParentData) Implements Interfaces.IPDetObjWithUnitNum.SetParentNums
        End Sub

#End Region

#Region " Properties "

        Public Property NoMatchPromoCode() As String
            Get
                Return m_NoMatchPromoCode
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_NoMatchPromoCode, value, "NoMatchPromoCode")
            End Set
        End Property

        Public Property PolicyPromoTypeId() As Integer
            Get
                Return m_PolicyPromoTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_PolicyPromoTypeId, value, "PolicyPromoTypeId")
            End Set
        End Property

        Public Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                ' Reading UnitNum on a new promo creates an empty IdValue, so it does not return
                ' Nothing.
                If m_PolicyPromoNum Is Nothing Then m_PolicyPromoNum = New IdValue
                Return m_PolicyPromoNum
            End Get
            Set(value As IdValue)
                ' The change is recorded under "PolicyPromoNum", matching the data member name,
                ' rather than under the interface name UnitNum.
                SetFieldValue(Of IdValue)(m_PolicyPromoNum, value, "PolicyPromoNum")
            End Set
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' Prior to serialization, we force an empty string to a null
        ''' </summary>
        <OnSerializing> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A code of only spaces turns into Nothing here. It is then omitted from the output
            ' and becomes String.Empty in both post-serialization callbacks.
            If String.IsNullOrWhiteSpace(m_NoMatchPromoCode) Then m_NoMatchPromoCode = Nothing
        End Sub

        ''' <summary>
        ''' After serialization (which may have turned our empty string into a null),
        ''' we turn the null back into a empty string
        ''' </summary>
        <OnSerialized> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_NoMatchPromoCode Is Nothing Then m_NoMatchPromoCode = String.Empty
        End Sub

        ''' <summary>
        ''' After deserialization, we replace a null (which would have been an empty string) with an empty string.
        ''' </summary>
        <OnDeserialized> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Needed because the serializer does not run the constructor, so a code that was
            ' omitted from the data would otherwise stay Nothing.
            If m_NoMatchPromoCode Is Nothing Then m_NoMatchPromoCode = String.Empty
        End Sub

#End Region

    End Class

End Namespace
