Imports System.ComponentModel

Namespace Enums

    ''' <summary>
    ''' Browsable(False) and Description matter only to code that reads them by reflection, for
    ''' example to hide or relabel members in a list. They change neither the value nor its
    ''' serialized form.
    ''' </summary>
    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(DataType))>
    Public Enum DataType
        ''' <summary>
        ''' Unassigned is -1, but an unset DataType field holds 0, which is NA. Code looking for an
        ''' unset value sees NA, not Unassigned.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:=CInt(DataType.Unassigned))>
        <Browsable(False)>
        Unassigned = -1
        <Runtime.Serialization.EnumMember(Value:=CInt(DataType.NA))>
        <Description("N/A")>
        NA = 0
        ''' <summary>
        ''' Integer, Date and Boolean are bracketed because they are VB keywords. The brackets are
        ''' not part of the name, so DataType.Integer refers to the member without them.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:=CInt(DataType.Integer))>
        [Integer] = 3
        <Runtime.Serialization.EnumMember(Value:=CInt(DataType.Numeric))>
        <Browsable(False)>
        Numeric = 5
        <Runtime.Serialization.EnumMember(Value:=CInt(DataType.Currency))>
        <Browsable(False)>
        Currency = 6
        <Runtime.Serialization.EnumMember(Value:=CInt(DataType.Date))>
        [Date] = 7
        <Runtime.Serialization.EnumMember(Value:=CInt(DataType.Boolean))>
        [Boolean] = 11
        <Runtime.Serialization.EnumMember(Value:=CInt(DataType.Combo))>
        Combo = 12
        <Runtime.Serialization.EnumMember(Value:=CInt(DataType.Binary))>
        <Browsable(False)>
        Binary = 128
        <Runtime.Serialization.EnumMember(Value:=CInt(DataType.FixedLengthCharacter))>
        <Browsable(False)>
        FixedLengthCharacter = 129
        <Runtime.Serialization.EnumMember(Value:=CInt(DataType.Timestamp))>
        <Browsable(False)>
        Timestamp = 135
        <Runtime.Serialization.EnumMember(Value:=CInt(DataType.VariableLengthCharacter))>
        <Description("Text")>
        VariableLengthCharacter = 200
        <Runtime.Serialization.EnumMember(Value:=CInt(DataType.FileName))>
        <Description("File Name")>
        FileName = 201
        <Runtime.Serialization.EnumMember(Value:=CInt(DataType.DirectoryName))>
        <Description("Directory Name")>
        DirectoryName = 202
        <Runtime.Serialization.EnumMember(Value:=CInt(DataType.Password))>
        <Description("Password")>
        Password = 203
        <Runtime.Serialization.EnumMember(Value:=CInt(DataType.HTMlText))>
        <Description("Password")>
        HTMlText = 204
    End Enum

    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(DateType))>
    Public Enum DateType
        <Runtime.Serialization.EnumMember(Value:=CInt(DateType.Time))>
        Time = 0

        <Runtime.Serialization.EnumMember(Value:=CInt(DateType.ShortDate))>
        ShortDate = 1

        <Runtime.Serialization.EnumMember(Value:=CInt(DateType.LongDate))>
        LongDate = 2

        <Runtime.Serialization.EnumMember(Value:=CInt(DateType.ShortDateTime))>
        ShortDateTime = 3
    End Enum

    ''' <summary>
    ''' EditorBrowsable(Never) hides None from IntelliSense, but it stays a normal member. It is the
    ''' default of an unset field and still serializes as 0.
    ''' </summary>
    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(ErrorType))>
    Public Enum ErrorType
        <Runtime.Serialization.EnumMember(Value:=CInt(ErrorType.None))>
        <EditorBrowsable(EditorBrowsableState.Never)>
        None = 0

        <Runtime.Serialization.EnumMember(Value:=CInt(ErrorType.CriticalError))>
        CriticalError = 1

        <Runtime.Serialization.EnumMember(Value:=CInt(ErrorType.Warning))>
        Warning = 2

        <Runtime.Serialization.EnumMember(Value:=CInt(ErrorType.Transfer))>
        Transfer = 3

        <Runtime.Serialization.EnumMember(Value:=CInt(ErrorType.DisplayOnly))>
        DisplayOnly = 4
    End Enum

    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(InsCollectionListBoxType))>
    Public Enum InsCollectionListBoxType
        <Runtime.Serialization.EnumMember(Value:=CInt(InsCollectionListBoxType.NotAssigned))>
        NotAssigned = 0
        <Runtime.Serialization.EnumMember(Value:=CInt(InsCollectionListBoxType.Driver))>
        Driver = 1
        <Runtime.Serialization.EnumMember(Value:=CInt(InsCollectionListBoxType.Vehicle))>
        Vehicle = 2
        <Runtime.Serialization.EnumMember(Value:=CInt(InsCollectionListBoxType.Applicant))>
        Applicant = 3
        <Runtime.Serialization.EnumMember(Value:=CInt(InsCollectionListBoxType.Location))>
        Location = 4
    End Enum
End Namespace
