Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy


    ''' <summary>
    ''' Row in ContactInformation keyed by policy_id, policyimage_num and contactinformation_num.
    ''' ContactInformationNum supplies the last column.
    ''' </summary>
    <Serializable(),
       DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
       Entity("ContactInformationNameLink", "", "ContactInformationPhoneLink", "ContactInformationEmailLink", False, True, True, True, False),
       DataTable("Connection_Company", "ContactInformation", "", New String() {"policy_id", "policyimage_num", "contactinformation_num"})>
    Public Class ContactInformation
        Inherits InsPolicyEntity

        ''' <summary>
        ''' The constructor sets nothing, so m_ContactInformationNum stays Nothing until the
        ''' property is first read or set, and EmitDefaultValue:=False leaves a Nothing field out of
        ''' the payload.
        ''' </summary>
        Sub New()
        End Sub

        <DataField("contactinformation_num")> _
        <DataMember(Name:="ContactInformationNum", EmitDefaultValue:=False)> _
        Protected m_ContactInformationNum As IdValue
        Public Property ContactInformationNum() As IdValue
            Get
                ' Created on first read, so the getter never returns Nothing.
                If Object.ReferenceEquals(Me.m_ContactInformationNum, Nothing) Then
                    ' A read before serialization stores this new IdValue in the field, so it is
                    ' no longer Nothing and is written out even though no value was ever set.
                    Me.m_ContactInformationNum = New IdValue
                End If
                Return Me.m_ContactInformationNum
            End Get
            Set(ByVal Value As IdValue)
                ' Writes go through the inherited SetFieldValue with the property name, while the
                ' getter assigns the field directly.
                Me.SetFieldValue(Of IdValue)(Me.m_ContactInformationNum, Value, "ContactInformationNum", True)
            End Set
        End Property

    End Class

End Namespace
