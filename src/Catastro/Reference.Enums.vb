' Defines the fixed code lists that XmlSerializer uses to convert between the short text codes in
' the service's XML and typed .NET values. Each enum carries an XmlType name in one shared
' namespace, and each member's XmlEnum value is the exact text written and read; a member without
' one is written under its own identifier. When reading, text that matches no member of the
' expected enum makes deserialization fail rather than produce a default, so every code the
' service can send must be listed. Numeric enum values come only from declaration order and play
' no part in the XML.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Catastro

    ''' <summary>
    ''' The XML type name is set apart from the .NET name, so renaming the enum leaves the wire
    ''' format alone, while changing TypeName changes the schema type the serializer expects.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="tint", Namespace:="http://www.catastro.meh.es/")>  _
    Public Enum InterestKind

        ''' <summary>
        ''' Matching is exact and case-sensitive: "V" reads as Variable, but "v" or " V" makes
        ''' deserialization fail.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("V")>  _
        Variable

        <System.Xml.Serialization.XmlEnumAttribute("F")>  _
        Fixed

        <System.Xml.Serialization.XmlEnumAttribute("R")>  _
        Rate
    End Enum

    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="doco", Namespace:="http://www.catastro.meh.es/")>  _
    Public Enum DocumentKind

        ''' <summary>
        ''' The brackets only escape the reserved word Public and are not part of the name; the XML
        ''' carries "P", not the identifier.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("P")>  _
        [Public]

        ''' <summary>
        ''' "R" also appears in other enums here; codes need only be unique within one enum, because
        ''' the serializer resolves them by the declared type of the field.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("R")>  _
        [Private]
    End Enum

    ''' <summary>
    ''' Six single-letter codes; numeric values run 0 to 5 in declaration order, so inserting a
    ''' member in the middle shifts the numbers of all later members even though their XML text
    ''' stays the same.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="tmov", Namespace:="http://www.catastro.meh.es/")>  _
    Public Enum MovementType

        <System.Xml.Serialization.XmlEnumAttribute("A")>  _
        Addition

        <System.Xml.Serialization.XmlEnumAttribute("B")>  _
        Deletion

        <System.Xml.Serialization.XmlEnumAttribute("M")>  _
        Modification

        <System.Xml.Serialization.XmlEnumAttribute("I")>  _
        Inclusion

        <System.Xml.Serialization.XmlEnumAttribute("F")>  _
        Finish

        <System.Xml.Serialization.XmlEnumAttribute("R")>  _
        Reversal
    End Enum

    ''' <summary>
    ''' Four single-letter codes that reuse letters found in other enums, which is harmless for the
    ''' same reason as above.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="cvb", Namespace:="http://www.catastro.meh.es/")>  _
    Public Enum ValuationKind

        <System.Xml.Serialization.XmlEnumAttribute("V")>  _
        Value

        <System.Xml.Serialization.XmlEnumAttribute("M")>  _
        Market

        <System.Xml.Serialization.XmlEnumAttribute("S")>  _
        Surface

        <System.Xml.Serialization.XmlEnumAttribute("I")>  _
        Income
    End Enum

    ''' <summary>
    ''' Mixes letters and digits. The digit codes get Item-prefixed names because an identifier
    ''' cannot start with a digit.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="uso", Namespace:="http://www.catastro.meh.es/")>  _
    Public Enum UsageCategory

        <System.Xml.Serialization.XmlEnumAttribute("A")>  _
        Agriculture

        <System.Xml.Serialization.XmlEnumAttribute("V")>  _
        Housing

        <System.Xml.Serialization.XmlEnumAttribute("I")>  _
        Industry

        <System.Xml.Serialization.XmlEnumAttribute("O")>  _
        Office

        <System.Xml.Serialization.XmlEnumAttribute("C")>  _
        Commerce

        <System.Xml.Serialization.XmlEnumAttribute("K")>  _
        Parking

        <System.Xml.Serialization.XmlEnumAttribute("T")>  _
        Tourism

        <System.Xml.Serialization.XmlEnumAttribute("G")>  _
        Garage

        <System.Xml.Serialization.XmlEnumAttribute("Y")>  _
        SportsFacility

        <System.Xml.Serialization.XmlEnumAttribute("E")>  _
        Entertainment

        <System.Xml.Serialization.XmlEnumAttribute("R")>  _
        Religious

        <System.Xml.Serialization.XmlEnumAttribute("M")>  _
        Mixed

        <System.Xml.Serialization.XmlEnumAttribute("P")>  _
        [Public]

        ''' <summary>
        ''' The number in each Item name equals its code, "1" to "4", not its position; Item1 is the
        ''' fourteenth member, so its numeric value is 13.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("1")>  _
        Item1

        <System.Xml.Serialization.XmlEnumAttribute("2")>  _
        Item2

        <System.Xml.Serialization.XmlEnumAttribute("3")>  _
        Item3

        <System.Xml.Serialization.XmlEnumAttribute("4")>  _
        Item4

        <System.Xml.Serialization.XmlEnumAttribute("B")>  _
        Building

        <System.Xml.Serialization.XmlEnumAttribute("J")>  _
        Joint

        <System.Xml.Serialization.XmlEnumAttribute("Z")>  _
        Zone

        <System.Xml.Serialization.XmlEnumAttribute("N")>  _
        NoUse
    End Enum

    ''' <summary>
    ''' With no TypeName given, the XML type name is the identifier ctvcons itself, so unlike the
    ''' enums around it, renaming this one changes the schema type name.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.catastro.meh.es/")>  _
    Public Enum ctvcons

        <System.Xml.Serialization.XmlEnumAttribute("0")>  _
        Item0

        <System.Xml.Serialization.XmlEnumAttribute("1")>  _
        Item1

        <System.Xml.Serialization.XmlEnumAttribute("2")>  _
        Item2

        ''' <summary>
        ''' There is no member for "3", so that text fails to deserialize. Item4 is the fourth
        ''' member declared (Item0=0, Item1=1, Item2=2, Item4=3), so its numeric value is 3, not 4.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("4")>  _
        Item4

        <System.Xml.Serialization.XmlEnumAttribute("5")>  _
        Item5

        <System.Xml.Serialization.XmlEnumAttribute("6")>  _
        Item6

        <System.Xml.Serialization.XmlEnumAttribute("7")>  _
        Item7

        <System.Xml.Serialization.XmlEnumAttribute("8")>  _
        Item8

        <System.Xml.Serialization.XmlEnumAttribute("9")>  _
        Item9

        ''' <summary>
        ''' After the digit codes come four letter codes, continuing the declaration-order numbering
        ''' from 9 (Total) to 12 (Various).
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("T")>  _
        Total

        <System.Xml.Serialization.XmlEnumAttribute("N")>  _
        NoneType

        <System.Xml.Serialization.XmlEnumAttribute("E")>  _
        Exempt

        <System.Xml.Serialization.XmlEnumAttribute("V")>  _
        Various
    End Enum

    ''' <summary>
    ''' Two-letter codes; the whole string must match, so "N" alone does not read as NotTaxed.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="eoe", Namespace:="http://www.catastro.meh.es/")>  _
    Public Enum RegimeKind

        <System.Xml.Serialization.XmlEnumAttribute("NT")>  _
        NotTaxed

        <System.Xml.Serialization.XmlEnumAttribute("RG")>  _
        Regulated
    End Enum

    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="imp", Namespace:="http://www.catastro.meh.es/")>  _
    Public Enum TaxCategory

        <System.Xml.Serialization.XmlEnumAttribute("1")>  _
        Item1

        <System.Xml.Serialization.XmlEnumAttribute("2")>  _
        Item2

        <System.Xml.Serialization.XmlEnumAttribute("3")>  _
        Item3
    End Enum

    ''' <summary>
    ''' Text codes "S" and "N" rather than a Boolean; XmlSerializer writes Boolean as true/false, so
    ''' swapping the type would change the wire text.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="ie", Namespace:="http://www.catastro.meh.es/")>  _
    Public Enum YesNo

        <System.Xml.Serialization.XmlEnumAttribute("S")>  _
        Yes

        <System.Xml.Serialization.XmlEnumAttribute("N")>  _
        No
    End Enum

    ''' <summary>
    ''' Thirteen members, "1" to "12" plus "99". Leading zeros are not accepted: "01" does not match
    ''' "1". Item99 is declared last, so its numeric value is 12, and Item12's is 11.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="ciur", Namespace:="http://www.catastro.meh.es/")>  _
    Public Enum MonthCode

        <System.Xml.Serialization.XmlEnumAttribute("1")>  _
        Item1

        <System.Xml.Serialization.XmlEnumAttribute("2")>  _
        Item2

        <System.Xml.Serialization.XmlEnumAttribute("3")>  _
        Item3

        <System.Xml.Serialization.XmlEnumAttribute("4")>  _
        Item4

        <System.Xml.Serialization.XmlEnumAttribute("5")>  _
        Item5

        <System.Xml.Serialization.XmlEnumAttribute("6")>  _
        Item6

        <System.Xml.Serialization.XmlEnumAttribute("7")>  _
        Item7

        <System.Xml.Serialization.XmlEnumAttribute("8")>  _
        Item8

        <System.Xml.Serialization.XmlEnumAttribute("9")>  _
        Item9

        <System.Xml.Serialization.XmlEnumAttribute("10")>  _
        Item10

        <System.Xml.Serialization.XmlEnumAttribute("11")>  _
        Item11

        <System.Xml.Serialization.XmlEnumAttribute("12")>  _
        Item12

        <System.Xml.Serialization.XmlEnumAttribute("99")>  _
        Item99
    End Enum

    ''' <summary>
    ''' Codes "1" to "6" and "9"; "7" and "8" have no member and fail to deserialize. Item9 has
    ''' numeric value 6.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="opvd", Namespace:="http://www.catastro.meh.es/")>  _
    Public Enum OperationCode

        <System.Xml.Serialization.XmlEnumAttribute("1")>  _
        Item1

        <System.Xml.Serialization.XmlEnumAttribute("2")>  _
        Item2

        <System.Xml.Serialization.XmlEnumAttribute("3")>  _
        Item3

        <System.Xml.Serialization.XmlEnumAttribute("4")>  _
        Item4

        <System.Xml.Serialization.XmlEnumAttribute("5")>  _
        Item5

        <System.Xml.Serialization.XmlEnumAttribute("6")>  _
        Item6

        <System.Xml.Serialization.XmlEnumAttribute("9")>  _
        Item9
    End Enum

    ''' <summary>
    ''' Seven single-letter codes; declaration order fixes the numbers, from Transfer=0 to Barter=6.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="itp", Namespace:="http://www.catastro.meh.es/")>  _
    Public Enum TransferType

        <System.Xml.Serialization.XmlEnumAttribute("T")>  _
        Transfer

        <System.Xml.Serialization.XmlEnumAttribute("S")>  _
        Sale

        <System.Xml.Serialization.XmlEnumAttribute("C")>  _
        Contribution

        <System.Xml.Serialization.XmlEnumAttribute("V")>  _
        Gift

        <System.Xml.Serialization.XmlEnumAttribute("I")>  _
        Inheritance

        <System.Xml.Serialization.XmlEnumAttribute("N")>  _
        NoTransfer

        <System.Xml.Serialization.XmlEnumAttribute("B")>  _
        Barter
    End Enum

    ''' <summary>
    ''' Six codes "1" to "6", each one less than its code as a number: Item1=0 through Item6=5.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="tal", Namespace:="http://www.catastro.meh.es/")>  _
    Public Enum FloorLevel

        <System.Xml.Serialization.XmlEnumAttribute("1")>  _
        Item1

        <System.Xml.Serialization.XmlEnumAttribute("2")>  _
        Item2

        <System.Xml.Serialization.XmlEnumAttribute("3")>  _
        Item3

        <System.Xml.Serialization.XmlEnumAttribute("4")>  _
        Item4

        <System.Xml.Serialization.XmlEnumAttribute("5")>  _
        Item5

        <System.Xml.Serialization.XmlEnumAttribute("6")>  _
        Item6
    End Enum

    ''' <summary>
    ''' Codes are whole words or phrases, not letters. A member without an XmlEnum attribute is
    ''' written as its identifier, so renaming one of those changes the text on the wire.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="luso", Namespace:="http://www.catastro.meh.es/")>  _
    Public Enum UsageType

        ''' <summary>
        ''' The hyphen cannot appear in an identifier, so the attribute carries the exact text while
        ''' the member name drops it.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("Almacen-Estacionamiento")>  _
        AlmacenEstacionamiento

        ''' <summary>
        ''' No attribute: the XML text is exactly "Residencial", and the same holds for the
        ''' unattributed members that follow.
        ''' </summary>
        Residencial

        Industrial

        Oficinas

        Comercial

        Deportivo

        Espectaculos

        ''' <summary>
        ''' Spaces are not allowed in identifiers, so the attribute supplies the spaced text and the
        ''' member name joins the words.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("Ocio y Hosteleria")>  _
        OcioyHosteleria

        <System.Xml.Serialization.XmlEnumAttribute("Sanidad y Beneficencia")>  _
        SanidadyBeneficencia

        Cultural

        Religioso

        ''' <summary>
        ''' The wire text includes commas, spaces and an accented letter and must match byte for
        ''' byte after XML decoding; the identifier keeps the accent, which VB permits in names.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("Obras de urbanización y jardineria, suelos sin edificar")>  _
        Obrasdeurbanizaciónyjardineriasuelossinedificar

        <System.Xml.Serialization.XmlEnumAttribute("Edificio Singular")>  _
        EdificioSingular

        ''' <summary>
        ''' The slash, dots and spaces make these codes impossible as identifiers, so each is mapped
        ''' through its attribute to the RdlArticle82 member with the matching letter.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("RDL 1/2004 8.2a")>  _
        RdlArticle82a

        <System.Xml.Serialization.XmlEnumAttribute("RDL 1/2004 8.2b")>  _
        RdlArticle82b

        <System.Xml.Serialization.XmlEnumAttribute("RDL 1/2004 8.2c")>  _
        RdlArticle82c

        <System.Xml.Serialization.XmlEnumAttribute("RDL 1/2004 8.2d")>  _
        RdlArticle82d

        <System.Xml.Serialization.XmlEnumAttribute("Almacen agrario")>  _
        Almacenagrario

        <System.Xml.Serialization.XmlEnumAttribute("Industrial agrario")>  _
        Industrialagrario

        Agrario
    End Enum

    ''' <summary>
    ''' RealEstateKind and LandKind use the same three codes but are separate XML types, so a value
    ''' of one cannot be assigned to the other without conversion. Since both declare the members in
    ''' the same order, an integer cast between them currently lines up.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="tbi", Namespace:="http://www.catastro.meh.es/")>  _
    Public Enum RealEstateKind

        <System.Xml.Serialization.XmlEnumAttribute("UR")>  _
        Urban

        <System.Xml.Serialization.XmlEnumAttribute("RU")>  _
        Rustic

        <System.Xml.Serialization.XmlEnumAttribute("BI")>  _
        Mixed
    End Enum

    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="cn", Namespace:="http://www.catastro.meh.es/")>  _
    Public Enum LandKind

        <System.Xml.Serialization.XmlEnumAttribute("UR")>  _
        Urban

        <System.Xml.Serialization.XmlEnumAttribute("RU")>  _
        Rustic

        <System.Xml.Serialization.XmlEnumAttribute("BI")>  _
        Mixed
    End Enum

    ''' <summary>
    ''' Sixteen codes built from a letter pair plus 1 to 4. The member names follow the same
    ''' pattern, so TL3 maps to TypeLinear3 and AC1 to AreaCorner1.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="modl", Namespace:="http://www.catastro.meh.es/")>  _
    Public Enum ModelCode

        <System.Xml.Serialization.XmlEnumAttribute("TL1")>  _
        TypeLinear1

        <System.Xml.Serialization.XmlEnumAttribute("TL2")>  _
        TypeLinear2

        <System.Xml.Serialization.XmlEnumAttribute("TL3")>  _
        TypeLinear3

        <System.Xml.Serialization.XmlEnumAttribute("TL4")>  _
        TypeLinear4

        <System.Xml.Serialization.XmlEnumAttribute("TC1")>  _
        TypeCorner1

        <System.Xml.Serialization.XmlEnumAttribute("TC2")>  _
        TypeCorner2

        <System.Xml.Serialization.XmlEnumAttribute("TC3")>  _
        TypeCorner3

        <System.Xml.Serialization.XmlEnumAttribute("TC4")>  _
        TypeCorner4

        <System.Xml.Serialization.XmlEnumAttribute("AL1")>  _
        AreaLinear1

        <System.Xml.Serialization.XmlEnumAttribute("AL2")>  _
        AreaLinear2

        <System.Xml.Serialization.XmlEnumAttribute("AL3")>  _
        AreaLinear3

        <System.Xml.Serialization.XmlEnumAttribute("AL4")>  _
        AreaLinear4

        <System.Xml.Serialization.XmlEnumAttribute("AC1")>  _
        AreaCorner1

        <System.Xml.Serialization.XmlEnumAttribute("AC2")>  _
        AreaCorner2

        <System.Xml.Serialization.XmlEnumAttribute("AC3")>  _
        AreaCorner3

        <System.Xml.Serialization.XmlEnumAttribute("AC4")>  _
        AreaCorner4
    End Enum

    ''' <summary>
    ''' Four single-letter codes; only these four letters are accepted when reading.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="tr", Namespace:="http://www.catastro.meh.es/")>  _
    Public Enum ReformType

        <System.Xml.Serialization.XmlEnumAttribute("R")>  _
        Renovation

        <System.Xml.Serialization.XmlEnumAttribute("O")>  _
        OtherReason

        <System.Xml.Serialization.XmlEnumAttribute("E")>  _
        Enlargement

        <System.Xml.Serialization.XmlEnumAttribute("I")>  _
        Improvement
    End Enum

    ''' <summary>
    ''' Two-letter codes; "DR", "IZ" and "FD" are the only accepted values.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="situ", Namespace:="http://www.catastro.meh.es/")>  _
    Public Enum FacadePosition

        <System.Xml.Serialization.XmlEnumAttribute("DR")>  _
        Right

        <System.Xml.Serialization.XmlEnumAttribute("IZ")>  _
        Left

        <System.Xml.Serialization.XmlEnumAttribute("FD")>  _
        Background
    End Enum

    ''' <summary>
    ''' Two-letter codes; like every enum here, any other text, including an empty element, fails to
    ''' deserialize rather than yielding the first member.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="dr", Namespace:="http://www.catastro.meh.es/")>  _
    Public Enum StreetType

        <System.Xml.Serialization.XmlEnumAttribute("PR")>  _
        Place

        <System.Xml.Serialization.XmlEnumAttribute("CA")>  _
        Road

        <System.Xml.Serialization.XmlEnumAttribute("US")>  _
        Estate

        <System.Xml.Serialization.XmlEnumAttribute("DS")>  _
        Scattered
    End Enum

End Namespace
