' Holds six free-text sections of a report as strings, each starting as String.Empty, read and
' written directly through plain properties. The serializer calls three hooks in a fixed order.
' Before writing, blank fields become Nothing so that EmitDefaultValue:=False leaves them out.
' After writing and after reading, any field that is Nothing becomes String.Empty again, so a
' blank field reads as an empty string once serialization is done.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.ReportObjects.FullNCF
    ''' <summary>
    ''' The contract namespace is part of each element's qualified name, so the writing and reading
    ''' sides must use the same value or the data will not be read back into these members.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class OtherInfo
        Inherits InsObject

#Region " Class Member Declarations "

        '''<summary>User defined PublicRecords</summary>
        <DataMember(Name:="PublicRecords", EmitDefaultValue:=False)> _
        Protected m_PublicRecords As String = String.Empty
        '''<summary>User defined Collection</summary>
        <DataMember(Name:="Collection", EmitDefaultValue:=False)> _
        Protected m_Collection As String = String.Empty
        '''<summary>User defined TradeTitles</summary>
        <DataMember(Name:="TradeTitles", EmitDefaultValue:=False)> _
        Protected m_TradeTitles As String = String.Empty
        '''<summary>User defined TradeAccount</summary>
        <DataMember(Name:="TradeAccount", EmitDefaultValue:=False)> _
        Protected m_TradeAccount As String = String.Empty
        '''<summary>User defined ConsumerStatement</summary>
        <DataMember(Name:="ConsumerStatement", EmitDefaultValue:=False)> _
        Protected m_ConsumerStatement As String = String.Empty
        '''<summary>User defined Inquiry</summary>
        <DataMember(Name:="Inquiry", EmitDefaultValue:=False)> _
        Protected m_Inquiry As String = String.Empty

#End Region 'Class Member Declarations


#Region " Public Properties "

        '''<summary>Gets or sets the value for PublicRecords</summary>
        '''<Remarks>The actual field PublicRecords located in Diamond.Common.Objects.ThirdParty.ReportObjects.FullNCF</Remarks>
        Public Property PublicRecords() As String
            Get
                ' This can return Nothing if Nothing was assigned through the setter, because only
                ' the serialization hooks below turn the field back into String.Empty.
                Return m_PublicRecords
            End Get
            Set(ByVal value As String)
                ' The value is stored exactly as given, with no trimming or checks. Nothing or
                ' whitespace is kept as it is until the next serialization pass.
                m_PublicRecords = value
            End Set
        End Property
        '''<summary>Gets or sets the value for Collection</summary>
        '''<Remarks>The actual field Collection located in Diamond.Common.Objects.ThirdParty.ReportObjects.FullNCF</Remarks>
        Public Property Collection() As String
            Get
                Return m_Collection
            End Get
            Set(ByVal value As String)
                m_Collection = value
            End Set
        End Property
        '''<summary>Gets or sets the value for TradeTitles</summary>
        '''<Remarks>The actual field TradeTitles located in Diamond.Common.Objects.ThirdParty.ReportObjects.FullNCF</Remarks>
        Public Property TradeTitles() As String
            Get
                Return m_TradeTitles
            End Get
            Set(ByVal value As String)
                m_TradeTitles = value
            End Set
        End Property
        '''<summary>Gets or sets the value for TradeAccount</summary>
        '''<Remarks>The actual field TradeAccount located in Diamond.Common.Objects.ThirdParty.ReportObjects.FullNCF</Remarks>
        Public Property TradeAccount() As String
            Get
                Return m_TradeAccount
            End Get
            Set(ByVal value As String)
                m_TradeAccount = value
            End Set
        End Property
        '''<summary>Gets or sets the value for ConsumerStatement</summary>
        '''<Remarks>The actual field ConsumerStatement located in Diamond.Common.Objects.ThirdParty.ReportObjects.FullNCF</Remarks>
        Public Property ConsumerStatement() As String
            Get
                Return m_ConsumerStatement
            End Get
            Set(ByVal value As String)
                m_ConsumerStatement = value
            End Set
        End Property
        '''<summary>Gets or sets the value for Inquiry</summary>
        '''<Remarks>The actual field Inquiry located in Diamond.Common.Objects.ThirdParty.ReportObjects.FullNCF</Remarks>
        Public Property Inquiry() As String
            Get
                Return m_Inquiry
            End Get
            Set(ByVal value As String)
                m_Inquiry = value
            End Set
        End Property
#End Region

#Region " Custom Serialization "

        ''' <summary>
        ''' This runs just before the fields are written. EmitDefaultValue:=False omits a string
        ''' only when it equals the type default, which is Nothing and not String.Empty. Without
        ''' this step an empty field would be written as an empty element.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' IsNullOrWhiteSpace also matches whitespace-only text, so a value of three spaces is
            ' dropped from the output as if it were empty. A field that is already Nothing stays
            ' Nothing.
            If String.IsNullOrWhiteSpace(m_PublicRecords) Then
                m_PublicRecords = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Collection) Then
                m_Collection = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_TradeTitles) Then
                m_TradeTitles = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_TradeAccount) Then
                m_TradeAccount = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_ConsumerStatement) Then
                m_ConsumerStatement = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Inquiry) Then
                m_Inquiry = Nothing
            End If

        End Sub

        ''' <summary>
        ''' This runs right after writing and undoes the Nothing assignments from the hook above. A
        ''' whitespace-only value is not restored: an Inquiry of "   " becomes Nothing before
        ''' writing and String.Empty here, so serializing changes what the getter returns. If
        ''' writing throws partway, this hook is not reached and the blanked fields stay Nothing.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_PublicRecords Is Nothing Then
                m_PublicRecords = String.Empty
            End If

            If m_Collection Is Nothing Then
                m_Collection = String.Empty
            End If

            If m_TradeTitles Is Nothing Then
                m_TradeTitles = String.Empty
            End If

            If m_TradeAccount Is Nothing Then
                m_TradeAccount = String.Empty
            End If

            If m_ConsumerStatement Is Nothing Then
                m_ConsumerStatement = String.Empty
            End If

            If m_Inquiry Is Nothing Then
                m_Inquiry = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' Data-contract reading does not run the field initializers, and members that were left
        ''' out of the input are never assigned. Each missing field would therefore be Nothing
        ''' without this hook.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' For input that carries only an Inquiry element, the other five fields arrive as
            ' Nothing and are set to String.Empty here, while Inquiry keeps the value that was
            ' read.
            If m_PublicRecords Is Nothing Then
                m_PublicRecords = String.Empty
            End If

            If m_Collection Is Nothing Then
                m_Collection = String.Empty
            End If

            If m_TradeTitles Is Nothing Then
                m_TradeTitles = String.Empty
            End If

            If m_TradeAccount Is Nothing Then
                m_TradeAccount = String.Empty
            End If

            If m_ConsumerStatement Is Nothing Then
                m_ConsumerStatement = String.Empty
            End If

            If m_Inquiry Is Nothing Then
                m_Inquiry = String.Empty
            End If

        End Sub
#End Region

    End Class
End Namespace
