' Defines fixed code lists for the Catastro XML namespace as enums that XmlSerializer reads and
' writes as text. Each XmlEnumAttribute sets the exact string used on the wire, so a member's CLR
' name and integer value never reach the XML. Members without that attribute travel under their
' own names. The XmlTypeAttribute names (anif, cat, cbon, cdr, cfpa) are the schema type names
' these lists are known by.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Catastro

    ''' <summary>
    ''' IncludeInSchema False keeps this enum out of exported schemas; its names nif and cii are
    ''' element names, not values of a schema type.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/", IncludeInSchema:=False)> _
    Public Enum ItemChoiceType

        <System.Xml.Serialization.XmlEnumAttribute("nif")> _
        TaxId

        <System.Xml.Serialization.XmlEnumAttribute("cii")> _
        InternalId
    End Enum

    <System.Xml.Serialization.XmlTypeAttribute("anif", Namespace:="http://www.catastro.meh.es/")> _
    Public Enum TaxIdKind

        <System.Xml.Serialization.XmlEnumAttribute("1")> _
        Item1

        <System.Xml.Serialization.XmlEnumAttribute("2")> _
        Item2

        <System.Xml.Serialization.XmlEnumAttribute("3")> _
        Item3

        <System.Xml.Serialization.XmlEnumAttribute("4")> _
        Item4

        <System.Xml.Serialization.XmlEnumAttribute("5")> _
        Item5

        ''' <summary>
        ''' Item9 is the sixth member, so its integer value is 5 while its XML text is 9; convert
        ''' through the XML text, not through integers.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("9")> _
        Item9
    End Enum

    <System.Xml.Serialization.XmlTypeAttribute("cat", Namespace:="http://www.catastro.meh.es/")> _
    Public Enum Category

        <System.Xml.Serialization.XmlEnumAttribute("1")> _
        Item1

        <System.Xml.Serialization.XmlEnumAttribute("2")> _
        Item2

        <System.Xml.Serialization.XmlEnumAttribute("3")> _
        Item3

        <System.Xml.Serialization.XmlEnumAttribute("4")> _
        Item4

        <System.Xml.Serialization.XmlEnumAttribute("5")> _
        Item5

        <System.Xml.Serialization.XmlEnumAttribute("6")> _
        Item6

        <System.Xml.Serialization.XmlEnumAttribute("7")> _
        Item7

        <System.Xml.Serialization.XmlEnumAttribute("8")> _
        Item8

        <System.Xml.Serialization.XmlEnumAttribute("9")> _
        Item9

        ''' <summary>
        ''' Item1 to Item9 hold integers 0 to 8, and OptionA to OptionN hold 9 to 12. An unset
        ''' Category field is therefore Item1 and is written as 1.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("A")> _
        OptionA

        <System.Xml.Serialization.XmlEnumAttribute("B")> _
        OptionB

        <System.Xml.Serialization.XmlEnumAttribute("C")> _
        OptionC

        <System.Xml.Serialization.XmlEnumAttribute("N")> _
        OptionN
    End Enum

    <System.Xml.Serialization.XmlTypeAttribute("cbon", Namespace:="http://www.catastro.meh.es/")> _
    Public Enum BuildingCondition

        <System.Xml.Serialization.XmlEnumAttribute("A")> _
        OptionA

        <System.Xml.Serialization.XmlEnumAttribute("L")> _
        OptionL

        <System.Xml.Serialization.XmlEnumAttribute("R")> _
        OptionR

        <System.Xml.Serialization.XmlEnumAttribute("J")> _
        OptionJ

        <System.Xml.Serialization.XmlEnumAttribute("C")> _
        OptionC
    End Enum

    <System.Xml.Serialization.XmlTypeAttribute("cdr", Namespace:="http://www.catastro.meh.es/")> _
    Public Enum DeclarationReason

        <System.Xml.Serialization.XmlEnumAttribute("PR")> _
        PrCode

        <System.Xml.Serialization.XmlEnumAttribute("NP")> _
        NpCode

        <System.Xml.Serialization.XmlEnumAttribute("US")> _
        UsCode

        <System.Xml.Serialization.XmlEnumAttribute("CA")> _
        CaCode

        <System.Xml.Serialization.XmlEnumAttribute("DS")> _
        DsCode

        <System.Xml.Serialization.XmlEnumAttribute("DF")> _
        DfCode
    End Enum

    <System.Xml.Serialization.XmlTypeAttribute("cfpa", Namespace:="http://www.catastro.meh.es/")> _
    Public Enum FilingState

        ''' <summary>
        ''' CONT and BAJA have no XmlEnumAttribute, so they are written as the literal member names.
        ''' Reading needs the same exact spelling.
        ''' </summary>
        CONT

        <System.Xml.Serialization.XmlEnumAttribute("EV01")> _
        OptionEv01

        <System.Xml.Serialization.XmlEnumAttribute("EV03")> _
        OptionEv03

        <System.Xml.Serialization.XmlEnumAttribute("EN01")> _
        OptionEn01

        BAJA
    End Enum
End Namespace
