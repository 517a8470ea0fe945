' Describes one member of a generated container as a row of the ProductExtensionMember table and
' renders it as a single declaration line. BuildMember picks the renderer from a
' CompileLanguageType. The C# path lowercases the modifiers, drops Visual Basic-only words and
' adds a terminator chosen by MemberType. The Visual Basic path keeps the modifiers and adds As
' and Implements clauses. ToString gives a short summary of the same fields in neither language's
' syntax.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Composer.Enums.ProductExtension
Imports System.Text
Imports System.Runtime.Serialization

Namespace Objects.ProductExtensibility


    ''' <summary>
    ''' Represents a member of a class or module.
    ''' </summary>
    <Serializable(), _
     DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
     DataTable("Connection_Company", "ProductExtensionMember", "", New String() {"productextensionmember_id"})> _
    Partial Public Class ProductExtensionMember
        Inherits InsObject

        <DataMember(EmitDefaultValue:=False), DataField("productextensionassembly_id")> Public ProductExtensionAssemblyId As Integer
        <DataMember(EmitDefaultValue:=False), DataField("productextensioncontainer_id")> Public ProductExtensionContainerId As Integer
        ''' <summary>
        ''' Key column named in the DataTable attribute; the assembly and container ids tie the
        ''' member to its parents.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False), DataField("productextensionmember_id")> Public ProductExtensionMemberId As Integer


        <DataMember(EmitDefaultValue:=False), DataField("name")> Public Name As String
        <DataMember(EmitDefaultValue:=False), DataField("data_type")> Public DataType As String
        <DataMember(EmitDefaultValue:=False), DataField("default_value")> Public DefaultValue As String
        <DataMember(EmitDefaultValue:=False), DataField("modifiers")> Public Modifiers As String
        <DataMember(EmitDefaultValue:=False), DataField("get_method_content")> Public GetMethodContent As String
        <DataMember(EmitDefaultValue:=False), DataField("set_method_content")> Public SetMethodContent As String
        <DataField("comments"), DataMember(EmitDefaultValue:=False)> Public Comments As String
        <DataField("interfaces"), DataMember(EmitDefaultValue:=False)> Public Interfaces As String
        ''' <summary>
        ''' Has no DataField, so member attributes travel only through serialization and stay
        ''' Nothing until read.
        ''' </summary>
        <DataMember(Name:="Attributes", EmitDefaultValue:=False)> Private m_Attributes As InsCollection(Of ProductExtensionAttribute)


        ''' <summary>
        ''' Leaves Attributes unallocated; the property creates it on first read, and a Nothing
        ''' value is also replaced on the next read.
        ''' </summary>
        Public Sub New()
            m_Attributes = Nothing
        End Sub


        Public Property Attributes() As InsCollection(Of ProductExtensionAttribute)
            Get
                If m_Attributes Is Nothing Then
                    m_Attributes = New InsCollection(Of ProductExtensionAttribute)
                End If
                Return m_Attributes
            End Get
            Set(ByVal Value As InsCollection(Of ProductExtensionAttribute))
                m_Attributes = Value
            End Set
        End Property

        Public Overrides Function ToString() As String
            Dim ss = New StringBuilder
            ' Each optional part is written only when it has text, with its separator. For
            ' example, Modifiers "Private", Name "count", DataType "Integer" and DefaultValue "0"
            ' give "Private count : Integer = 0".
            If Not String.IsNullOrWhiteSpace(Modifiers) Then
                ss.Append(Modifiers)
                ss.Append(" "c)
            End If
            ss.Append(Name)
            If Not String.IsNullOrWhiteSpace(DataType) Then
                ss.Append(" : ")
                ss.Append(DataType)
            End If
            If Not String.IsNullOrWhiteSpace(DefaultValue) Then
                ss.Append(" = ")
                ss.Append(DefaultValue)
            End If
            Return ss.ToString
        End Function

        ''' <summary>
        ''' Returns s unchanged when it is blank; otherwise returns a lowercased, space-joined copy
        ''' keeping only the tokens for which In(t) is false.
        ''' </summary>
        Private Function RemoveTokens(ByVal s As String, ByVal t() As String) As String
            If String.IsNullOrWhiteSpace(s) Then Return s
            ' Lowercasing happens before matching, so "Public ReadOnly Property" with {"property",
            ' "readonly"} becomes "public".
            Return String.Join(" ", s.Trim.ToLowerInvariant.Split({" "c}).Where(Function(x) Not x.In(t))).Trim
        End Function

        Public Function BuildCSharpMember(ByVal t As MemberType) As String
            Dim ss As New StringBuilder
            ' Removes the Visual Basic words property and readonly and lowercases what remains, so
            ' Visual Basic-style modifiers come out in C# form.
            Dim mods = RemoveTokens(Modifiers, {"property", "readonly"})
            If Not String.IsNullOrWhiteSpace(mods) Then
                ss.Append(mods)
                ss.Append(" "c)
            End If
            If Not String.IsNullOrWhiteSpace(DataType) Then
                ' In C# the type comes before the name, unlike the As clause in BuildVBMember.
                ss.Append(DataType & " ")
            End If
            Dim tempName As String = Name
            ' A trailing "()" is stripped, so a Name of "Items()" is written as "Items". Name must
            ' not be Nothing here.
            If tempName.EndsWith("()") Then tempName = tempName.Substring(0, tempName.Length - 2)
            ss.Append(tempName)
            If Not String.IsNullOrWhiteSpace(Interfaces) Then
                ss.Append(" : ")
                ss.Append(Interfaces)
            End If
            If Not String.IsNullOrWhiteSpace(DefaultValue) Then
                ss.Append(" = ")
                ss.Append(DefaultValue)
            End If
            ' Enum members are separated by commas, properties get no terminator and everything
            ' else ends with a semicolon. For example, "Private" "string" "_id" with DefaultValue
            ' "0" becomes "private string _id = 0;".
            If t = MemberType.Enum Then
                ss.Append(",")
            ElseIf t = MemberType.Property Then
                'Nothing more.
            Else
                ss.Append(";")
            End If
            Return ss.ToString
        End Function

        ''' <summary>
        ''' Takes no MemberType, because Visual Basic needs no comma or semicolon after a field,
        ''' property or enum member.
        ''' </summary>
        Public Function BuildVBMember() As String
            Dim ss As New StringBuilder
            If Not String.IsNullOrWhiteSpace(Modifiers) Then
                ' Modifiers pass through ToTitleCase instead of being filtered, so words such as
                ' Property and ReadOnly stay in the output.
                ss.Append(Modifiers.ToTitleCase)
                ss.Append(" "c)
            End If
            ss.Append(Name)
            If Not String.IsNullOrWhiteSpace(DataType) Then
                ss.Append(" As ")
                ss.Append(DataType)
            End If
            If Not String.IsNullOrWhiteSpace(DefaultValue) Then
                ss.Append(" = ")
                ss.Append(DefaultValue)
            End If
            ' Implements comes last, after any default value. For example, Modifiers "public",
            ' Name "Count", DataType "Integer" and Interfaces "ICounter.Count" yield a line ending
            ' "Count As Integer Implements ICounter.Count".
            If Not String.IsNullOrWhiteSpace(Interfaces) Then
                ss.Append(" Implements ")
                ss.Append(Interfaces)
            End If
            Return ss.ToString
        End Function

        ''' <summary>
        ''' t is used only on the C# path.
        ''' </summary>
        Public Function BuildMember(ByVal t As MemberType, ByVal language As CompileLanguageType) As String
            Select Case language
                Case CompileLanguageType.CSHARP
                    Return BuildCSharpMember(t)
                Case CompileLanguageType.VBNET
                    Return BuildVBMember()
                Case Else
                    ' Any language value other than C# or Visual Basic is rejected with an
                    ' ArgumentException naming the language parameter.
                    Throw New ArgumentException(String.Format("{0} is not a valid language.", language), NameOf(language))
            End Select
        End Function

    End Class
End Namespace
