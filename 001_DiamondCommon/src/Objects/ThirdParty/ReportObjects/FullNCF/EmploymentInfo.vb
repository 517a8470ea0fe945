' Holds the employment details from a FullNCF report as eleven free-form strings: current
' position, first-employed and verified dates, firm location, salary, and two sets of former
' position, date left and former firm location. Each value lives in a protected field that starts
' as an empty string. Its property getter returns that field, and its setter passes the new value
' and the property's name to the inherited SetFieldValue. Three serialization callbacks work on
' the same fields. Just before writing, blank or whitespace values become Nothing, so
' EmitDefaultValue:=False leaves them out of the output. After writing, and again after reading,
' any Nothing is turned back into an empty string.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.ReportObjects.FullNCF

    ''' <summary>
    ''' Sales Leads Information;      \DATASET\PERSONAL -\ RECORD \ITEM05\- Segments
    ''' </summary>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable>
    Public Class EmploymentInfo
        Inherits InsObject

        ''' <summary>
        ''' üTitle ‚; engEMPLOYMENT INFORMATION: folder = 02
        ''' </summary>
        <DataMember(Name:="CurrentPosition", EmitDefaultValue:=False)>
        Protected m_CurrentPosition As String = String.Empty

        ''' <summary>
        ''' üDate First Employed ‚ 
        ''' </summary>
        <DataMember(Name:="DateEmployment", EmitDefaultValue:=False)>
        Protected m_DateEmployment As String = String.Empty

        ''' <summary>
        ''' üEMPLOYMENTADDRESS INFORMATION: \ Folder = 02 \
        ''' </summary>
        <DataMember(Name:="FirmLocation", EmitDefaultValue:=False)>
        Protected m_FirmLocation As String = String.Empty

        ''' <summary>
        ''' üDate Verified ‚
        ''' </summary>
        <DataMember(Name:="DateVerified", EmitDefaultValue:=False)>
        Protected m_DateVerified As String = String.Empty

        ''' <summary>
        ''' üCurrent Salary ‚  -  PERSONAL EMPLOYMENT INFORMATION: \ Folder = 02 \
        ''' </summary>
        <DataMember(Name:="CurrentSalary", EmitDefaultValue:=False)>
        Protected m_CurrentSalary As String = String.Empty

        ''' <summary>
        ''' üFormer Position #1 ‚
        ''' </summary>
        <DataMember(Name:="FormerPosition1", EmitDefaultValue:=False)>
        Protected m_FormerPosition1 As String = String.Empty

        ''' <summary>
        ''' üDate Left #1 ‚
        ''' </summary>
        <DataMember(Name:="DateLeft1", EmitDefaultValue:=False)>
        Protected m_DateLeft1 As String = String.Empty

        ''' <summary>
        ''' üFormer Firm Location #1 ‚  - PERSONAL EMPLOYMENT INFORMATION: \ Folder = 02 \ 
        ''' </summary>
        <DataMember(Name:="FormerFirmLocation1", EmitDefaultValue:=False)>
        Protected m_FormerFirmLocation1 As String = String.Empty

        ''' <summary>
        ''' üFormer Position #2 ‚
        ''' </summary>
        <DataMember(Name:="FormerPosition2", EmitDefaultValue:=False)>
        Protected m_FormerPosition2 As String = String.Empty

        ''' <summary>
        ''' üDate Left #2 ‚
        ''' </summary>
        <DataMember(Name:="DateLeft2", EmitDefaultValue:=False)>
        Protected m_DateLeft2 As String = String.Empty

        ''' <summary>
        ''' üFormer Firm Location #2 ‚ - PERSONAL EMPLOYMENT INFORMATION: \ Folder = 02 \
        ''' </summary>
        <DataMember(Name:="FormerFirmLocation2", EmitDefaultValue:=False)>
        Protected m_FormerFirmLocation2 As String = String.Empty

        ''' <summary>
        ''' üTitle ‚
        ''' </summary>
        Public Property CurrentPosition As String
            Get
                ' Returns the field exactly as stored, with no trimming. It holds an empty string
                ' by default, but it reads as Nothing for a blank value while the object sits
                ' between the OnSerializing and OnSerialized callbacks.
                Return m_CurrentPosition
            End Get
            Set(value As String)
                ' Writes go through the inherited SetFieldValue rather than assigning
                ' m_CurrentPosition directly. The name argument is a string literal, so renaming
                ' the property does not change it. Subclasses can still assign the protected field
                ' directly and skip this path.
                SetFieldValue(Of String)(m_CurrentPosition, value, "CurrentPosition", True)
            End Set
        End Property

        ''' <summary>
        ''' üDate First Employed ‚
        ''' </summary>
        Public Property DateEmployment As String
            Get
                Return m_DateEmployment
            End Get
            Set(value As String)
                ' Dates are plain strings with no parsing or format check, so whatever text was
                ' supplied is kept and serialized unchanged.
                SetFieldValue(Of String)(m_DateEmployment, value, "DateEmployment", True)
            End Set
        End Property

        ''' <summary>
        ''' üEMPLOYMENTADDRESS INFORMATION ‚
        ''' </summary>
        Public Property FirmLocation As String
            Get
                Return m_FirmLocation
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_FirmLocation, value, "FirmLocation", True)
            End Set
        End Property

        ''' <summary>
        ''' üDate Verified ‚
        ''' </summary>
        Public Property DateVerified As String
            Get
                Return m_DateVerified
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_DateVerified, value, "DateVerified", True)
            End Set
        End Property

        ''' <summary>
        ''' üCurrent Salary ‚
        ''' </summary>
        Public Property CurrentSalary As String
            Get
                Return m_CurrentSalary
            End Get
            Set(value As String)
                ' Salary is also held as text, and nothing in this class converts it to a number,
                ' so any formatting in the source string passes straight through.
                SetFieldValue(Of String)(m_CurrentSalary, value, "CurrentSalary", True)
            End Set
        End Property

        ''' <summary>
        ''' üFormer Position #1 ‚
        ''' </summary>
        Public Property FormerPosition1 As String
            Get
                Return m_FormerPosition1
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_FormerPosition1, value, "FormerPosition1", True)
            End Set
        End Property

        ''' <summary>
        ''' üDate Left #1 ‚
        ''' </summary>
        Public Property DateLeft1 As String
            Get
                Return m_DateLeft1
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_DateLeft1, value, "DateLeft1", True)
            End Set
        End Property

        ''' <summary>
        ''' üFormer Firm Location #1 ‚
        ''' </summary>
        Public Property FormerFirmLocation1 As String
            Get
                Return m_FormerFirmLocation1
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_FormerFirmLocation1, value, "FormerFirmLocation1", True)
            End Set
        End Property

        ''' <summary>
        ''' üFormer Position #2 ‚
        ''' </summary>
        Public Property FormerPosition2 As String
            Get
                Return m_FormerPosition2
            End Get
            Set(value As String)
                ' The two former-employment slots are separate fields. Nothing keeps
                ' FormerPosition2 empty when FormerPosition1 is empty, so either slot can be
                ' filled on its own.
                SetFieldValue(Of String)(m_FormerPosition2, value, "FormerPosition2", True)
            End Set
        End Property

        ''' <summary>
        ''' üDate Left #2 ‚
        ''' </summary>
        Public Property DateLeft2 As String
            Get
                Return m_DateLeft2
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_DateLeft2, value, "DateLeft2", True)
            End Set
        End Property

        ''' <summary>
        ''' üFormer Firm Location #2 ‚
        ''' </summary>
        Public Property FormerFirmLocation2 As String
            Get
                Return m_FormerFirmLocation2
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_FormerFirmLocation2, value, "FormerFirmLocation2", True)
            End Set
        End Property

        ''' <summary>
        ''' EmitDefaultValue:=False skips a String member only when it is Nothing, not when it is an
        ''' empty string. Without this step, every blank field would be written as an empty element.
        ''' A field added to the class needs a line here and in OnSerializedMethod; otherwise it is
        ''' either written out when blank or left as Nothing after a read.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Example: a CurrentPosition of "" or "   " becomes Nothing and is omitted, while
            ' "Manager" is kept. The whitespace is not saved anywhere, so it cannot be restored
            ' afterwards.
            If (String.IsNullOrWhiteSpace(Me.m_CurrentPosition)) Then m_CurrentPosition = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_DateEmployment)) Then m_DateEmployment = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_FirmLocation)) Then m_FirmLocation = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_DateVerified)) Then m_DateVerified = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_CurrentSalary)) Then m_CurrentSalary = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_FormerPosition1)) Then m_FormerPosition1 = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_DateLeft1)) Then m_DateLeft1 = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_FormerFirmLocation1)) Then m_FormerFirmLocation1 = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_FormerPosition2)) Then m_FormerPosition2 = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_DateLeft2)) Then m_DateLeft2 = Nothing
            ' All eleven fields are listed here, and the same eleven appear in OnSerializedMethod,
            ' so the two lists have to stay in step.
            If (String.IsNullOrWhiteSpace(Me.m_FormerFirmLocation2)) Then m_FormerFirmLocation2 = Nothing
        End Sub

        ''' <summary>
        ''' Runs after the write and undoes the blanking, so callers see empty strings again rather
        ''' than Nothing. It restores String.Empty, not the original text: a value that was "  "
        ''' before serializing reads as "" afterwards, so serializing changes the instance.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Only Nothing is replaced; fields that were written out with text are left exactly as
            ' they were.
            If (m_CurrentPosition Is Nothing) Then m_CurrentPosition = String.Empty
            If (m_DateEmployment Is Nothing) Then m_DateEmployment = String.Empty
            If (m_FirmLocation Is Nothing) Then m_FirmLocation = String.Empty
            If (m_DateVerified Is Nothing) Then m_DateVerified = String.Empty
            If (m_CurrentSalary Is Nothing) Then m_CurrentSalary = String.Empty
            If (m_FormerPosition1 Is Nothing) Then m_FormerPosition1 = String.Empty
            If (m_DateLeft1 Is Nothing) Then m_DateLeft1 = String.Empty
            If (m_FormerFirmLocation1 Is Nothing) Then m_FormerFirmLocation1 = String.Empty
            If (m_FormerPosition2 Is Nothing) Then m_FormerPosition2 = String.Empty
            If (m_DateLeft2 Is Nothing) Then m_DateLeft2 = String.Empty
            If (m_FormerFirmLocation2 Is Nothing) Then m_FormerFirmLocation2 = String.Empty
        End Sub
        ''' <summary>
        ''' Deserialization does not run the field initializers. Any member absent from the input,
        ''' including every blank one left out when writing, therefore arrives as Nothing. Reusing
        ''' OnSerializedMethod gives these fields the same empty-string default that a new instance
        ''' has.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Sharing the null-to-empty list with OnSerializedMethod means a field added there is
            ' covered here too.
            OnSerializedMethod(context)
        End Sub
    End Class
End Namespace
