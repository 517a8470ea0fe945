Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.Claims

Namespace ThirdPartyService.GetLatestClaimContributionFile

    ''' <summary>
    ''' Requests the most recent claim contribution file for one vendor.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(ClaimContributionVendorType))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The initializer sets a vendor only for objects built in code. When a message has no
        ''' Vendor element, the field holds the enum's zero value, not this one. The value is left
        ''' out only when it is the enum's zero member.
        ''' </summary>
        <DataMember(Name:="Vendor", EmitDefaultValue:=False)>
        Private m_Vendor As ClaimContributionVendorType = ClaimContributionVendorType.XactwareClaimSearch
        Public Property Vendor As ClaimContributionVendorType
            Get
                Return m_Vendor
            End Get
            Set(value As ClaimContributionVendorType)
                m_Vendor = value
            End Set
        End Property

        ''' <summary>
        ''' Vendor is an enum, not a string, so there is nothing to blank out. These callbacks still
        ''' run on every serialization and change nothing.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            'Replace empty strings with nothing so that XML output will not include the nodes in question if they are blank (size).
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            'This method is only for debug outputs,  do not remove
            'Outside of debug mode, this code also replaces string values that were set to Nothing (in the OnSerializing event) with their intial value
            'Reason: if the property value was set to Nothing, the property contains a null string (vs being "")
            'To avoid null reference exceptions, replace null references with the inital value of the datamember (which in this case is set to string.empty)
            'Do not skip this event even if no string values were modified in the OnSerializing function
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            'This method only checks for null strings when deserializing. It is unlikely, but possible that a services' response could contain the data in question with nothing set.
            'This block exists to guarantee that the client receiving the data will not receive a null string (as discussed in the comments above) during deserialization
        End Sub

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The String.Empty initializer is skipped when reading a message. OnDeserializedMethod
        ''' covers a missing name.
        ''' </summary>
        <DataMember(Name:="FileName", EmitDefaultValue:=False)>
        Private m_FileName As String = String.Empty
        Public Property FileName As String
            Get
                Return m_FileName
            End Get
            Set(value As String)
                m_FileName = value
            End Set
        End Property

        ''' <summary>
        ''' Omitted when Nothing, so the receiver gets Nothing rather than an empty array. An empty
        ''' array is still sent.
        ''' </summary>
        <DataMember(Name:="FileData", EmitDefaultValue:=False)>
        Private m_FileData As Byte()
        Public Property FileData As Byte()
            Get
                Return m_FileData
            End Get
            Set(value As Byte())
                m_FileData = value
            End Set
        End Property

        ''' <summary>
        ''' False is not sent, so an unset flag and a false result arrive the same way.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' Whitespace-only names count as blank, so "  " is left out just like "".
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            'Replace empty strings with nothing so that XML output will not include the nodes in question if they are blank (size).
            If String.IsNullOrWhiteSpace(m_FileName) Then
                m_FileName = Nothing
            End If
        End Sub

        ''' <summary>
        ''' A blank name comes back as String.Empty, not its earlier text: "  " reads as "" after
        ''' serialization.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            'This method is only for debug outputs,  do not remove
            'Outside of debug mode, this code also replaces string values that were set to Nothing (in the OnSerializing event) with their intial value
            'Reason: if the property value was set to Nothing, the property contains a null string (vs being "")
            'To avoid null reference exceptions, replace null references with the inital value of the datamember (which in this case is set to string.empty)
            'Do not skip this event even if no string values were modified in the OnSerializing function
            If m_FileName Is Nothing Then
                m_FileName = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' A name missing from the message leaves the field Nothing. This puts String.Empty back so
        ''' callers never see Nothing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            'This method only checks for null strings when deserializing. It is unlikely, but possible that a services' response could contain the data in question with nothing set.
            'This block exists to guarantee that the client receiving the data will not receive a null string (as discussed in the comments above) during deserialization
            If m_FileName Is Nothing Then
                m_FileName = String.Empty
            End If
        End Sub

    End Class

    ''' <summary>
    ''' The wrapper name is the element name on the wire. Both sides must use the same string.
    ''' </summary>
    <MessageContract(WrapperName:="GetLatestClaimContributionFile.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


    '<summary>Response message for the above request</summary>
    <MessageContract(WrapperName:="GetLatestClaimContributionFile.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
