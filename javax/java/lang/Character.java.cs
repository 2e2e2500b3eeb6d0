/*
 * Gives .NET code the Java character class through proxy types whose methods, constants and
 * Unicode block objects all live in a running Java virtual machine. Each proxy type's static
 * constructor registers its Java class once and creates one handle per Java method or field, keyed
 * by name and JNI type descriptor. These handles are the only state the types share. Every wrapper
 * method packs its arguments into a JavaMethodArguments block and invokes its handle, with a null
 * target for Java static methods or with the proxy itself for instance methods, then returns the
 * converted result. Methods that return Java objects either wrap the raw reference in a new proxy
 * or let the library build the proxy, and map a zero reference to null. Character.Subset and
 * Character.UnicodeBlock mirror the nested Java classes, and Character.UnicodeBlockArray wraps a
 * Java array of blocks with an indexer and a conversion from a .NET array.
 */
using System;
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;


namespace java.lang
{
/// <summary>
/// The class is sealed and its JavaName names the Java class it stands for; valueOf depends on
/// this, because on one branch it wraps any returned reference directly in a new Character. The
/// Guid and the AutoDual class interface give the proxy a fixed identity and a dual interface for
/// COM clients.
/// </summary>
[JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612", JavaName="java.lang.Character")]
[ClassInterface(ClassInterfaceType.AutoDual)]
[Guid("508e7f54-4e4b-4734-9a52-ff2784a96fba")]
public sealed class Character
: java.lang.Object,
  java.io.Serializable,
  java.lang.Comparable
{
    #region Java class, method and field handles

    /// <summary>
    /// The registered Java class. Every method and field handle below is created against it in the
    /// static constructor, so it must be assigned before any of them.
    /// </summary>
    private static JavaClass _cmj_theClass;
    /// <summary>
    /// Handle for the Java constructor that takes one char; only the Character(char) constructor
    /// uses it.
    /// </summary>
    private static JavaMethod CharacterFld_0;
    /// <summary>
    /// Handle for the static valueOf(char). valueOf reads IsLeafType from this handle to choose how
    /// it builds the returned proxy.
    /// </summary>
    private static JavaMethod valueOfFld_1;
    private static JavaMethod charValueFld_2;
    /// <summary>
    /// Binds the Java static toString(char), not the instance toString; the .NET method that uses
    /// it is the static ToString(char).
    /// </summary>
    private static JavaMethod ToStringFld_3;
    private static JavaMethod isValidCodePointFld_4;
    private static JavaMethod isSupplementaryCodePointFld_5;
    private static JavaMethod isHighSurrogateFld_6;
    private static JavaMethod isLowSurrogateFld_7;
    private static JavaMethod isSurrogatePairFld_8;
    /// <summary>
    /// charCount and toCodePoint bind the static helpers that measure and join UTF-16 surrogate
    /// pairs; neither checks that its input is valid.
    /// </summary>
    private static JavaMethod charCountFld_9;
    private static JavaMethod toCodePointFld_10;
    /// <summary>
    /// The three codePointAt handles differ only in descriptor: one takes a CharSequence and an
    /// index, one a char array and an index, and one adds a limit. Each wrapper must pass its
    /// arguments in exactly that order.
    /// </summary>
    private static JavaMethod codePointAtFld_11;
    private static JavaMethod codePointAtFld_12;
    private static JavaMethod codePointAtFld_13;
    private static JavaMethod codePointBeforeFld_14;
    private static JavaMethod codePointBeforeFld_15;
    private static JavaMethod codePointBeforeFld_16;
    /// <summary>
    /// Two toChars overloads: toCharsFld_17 writes into a caller's array and returns an int count,
    /// while toCharsFld_18 returns a new char array and is registered with charArray as its result
    /// type.
    /// </summary>
    private static JavaMethod toCharsFld_17;
    private static JavaMethod toCharsFld_18;
    private static JavaMethod codePointCountFld_19;
    private static JavaMethod codePointCountFld_20;
    private static JavaMethod offsetByCodePointsFld_21;
    private static JavaMethod offsetByCodePointsFld_22;
    /// <summary>
    /// From here on most predicates come in pairs. The lower number binds the char overload, with
    /// descriptor (C)Z, and the higher number binds the int code-point overload, with (I)Z. A
    /// wrapper that calls the wrong one of the pair sends its argument to a Java method with a
    /// different descriptor.
    /// </summary>
    private static JavaMethod isLowerCaseFld_23;
    private static JavaMethod isLowerCaseFld_24;
    private static JavaMethod isUpperCaseFld_25;
    private static JavaMethod isUpperCaseFld_26;
    private static JavaMethod isTitleCaseFld_27;
    private static JavaMethod isTitleCaseFld_28;
    private static JavaMethod isDigitFld_29;
    private static JavaMethod isDigitFld_30;
    private static JavaMethod isDefinedFld_31;
    private static JavaMethod isDefinedFld_32;
    private static JavaMethod isLetterFld_33;
    private static JavaMethod isLetterFld_34;
    private static JavaMethod isLetterOrDigitFld_35;
    private static JavaMethod isLetterOrDigitFld_36;
    /// <summary>
    /// isJavaLetter and isJavaLetterOrDigit have only char overloads; Java keeps them as older
    /// names for the identifier-start and identifier-part tests.
    /// </summary>
    private static JavaMethod isJavaLetterFld_37;
    private static JavaMethod isJavaLetterOrDigitFld_38;
    private static JavaMethod isJavaIdentifierStartFld_39;
    private static JavaMethod isJavaIdentifierStartFld_40;
    private static JavaMethod isJavaIdentifierPartFld_41;
    private static JavaMethod isJavaIdentifierPartFld_42;
    private static JavaMethod isUnicodeIdentifierStartFld_43;
    private static JavaMethod isUnicodeIdentifierStartFld_44;
    private static JavaMethod isUnicodeIdentifierPartFld_45;
    private static JavaMethod isUnicodeIdentifierPartFld_46;
    private static JavaMethod isIdentifierIgnorableFld_47;
    private static JavaMethod isIdentifierIgnorableFld_48;
    private static JavaMethod toLowerCaseFld_49;
    private static JavaMethod toLowerCaseFld_50;
    private static JavaMethod toUpperCaseFld_51;
    private static JavaMethod toUpperCaseFld_52;
    private static JavaMethod toTitleCaseFld_53;
    private static JavaMethod toTitleCaseFld_54;
    private static JavaMethod digitFld_55;
    private static JavaMethod digitFld_56;
    private static JavaMethod getNumericValueFld_57;
    private static JavaMethod getNumericValueFld_58;
    /// <summary>
    /// isSpace has only a char overload, while isSpaceChar and isWhitespace each have a char and an
    /// int overload.
    /// </summary>
    private static JavaMethod isSpaceFld_59;
    private static JavaMethod isSpaceCharFld_60;
    private static JavaMethod isSpaceCharFld_61;
    private static JavaMethod isWhitespaceFld_62;
    private static JavaMethod isWhitespaceFld_63;
    private static JavaMethod isISOControlFld_64;
    private static JavaMethod isISOControlFld_65;
    /// <summary>
    /// These bind Java getType. The .NET wrappers are named GetType_Java, which keeps them apart
    /// from the object.GetType that every .NET object has.
    /// </summary>
    private static JavaMethod GetType_JavaFld_66;
    private static JavaMethod GetType_JavaFld_67;
    private static JavaMethod forDigitFld_68;
    private static JavaMethod getDirectionalityFld_69;
    private static JavaMethod getDirectionalityFld_70;
    private static JavaMethod isMirroredFld_71;
    private static JavaMethod isMirroredFld_72;
    /// <summary>
    /// compareToFld_73 binds compareTo(Character) and compareToFld_75 binds compareTo(Object). Both
    /// are instance methods and are called with the proxy itself as target.
    /// </summary>
    private static JavaMethod compareToFld_73;
    private static JavaMethod reverseBytesFld_74;
    private static JavaMethod compareToFld_75;
    /// <summary>
    /// Field handles for the Java static constants. Each public property below reads its value
    /// through one of these every time it is accessed.
    /// </summary>
    private static JavaField _cmj_MIN_RADIX;
    private static JavaField _cmj_MAX_RADIX;
    private static JavaField _cmj_MIN_VALUE;
    private static JavaField _cmj_MAX_VALUE;
    /// <summary>
    /// TYPE holds the Java Class object for the primitive char type; it is read as an object value,
    /// not as a number.
    /// </summary>
    private static JavaField _cmj_TYPE;
    /// <summary>
    /// General category codes, the values that getType returns. Compare GetType_Java results
    /// against these properties rather than against literal numbers.
    /// </summary>
    private static JavaField _cmj_UNASSIGNED;
    private static JavaField _cmj_UPPERCASE_LETTER;
    private static JavaField _cmj_LOWERCASE_LETTER;
    private static JavaField _cmj_TITLECASE_LETTER;
    private static JavaField _cmj_MODIFIER_LETTER;
    private static JavaField _cmj_OTHER_LETTER;
    private static JavaField _cmj_NON_SPACING_MARK;
    private static JavaField _cmj_ENCLOSING_MARK;
    private static JavaField _cmj_COMBINING_SPACING_MARK;
    private static JavaField _cmj_DECIMAL_DIGIT_NUMBER;
    private static JavaField _cmj_LETTER_NUMBER;
    private static JavaField _cmj_OTHER_NUMBER;
    private static JavaField _cmj_SPACE_SEPARATOR;
    private static JavaField _cmj_LINE_SEPARATOR;
    private static JavaField _cmj_PARAGRAPH_SEPARATOR;
    private static JavaField _cmj_CONTROL;
    private static JavaField _cmj_FORMAT;
    private static JavaField _cmj_PRIVATE_USE;
    private static JavaField _cmj_SURROGATE;
    private static JavaField _cmj_DASH_PUNCTUATION;
    private static JavaField _cmj_START_PUNCTUATION;
    private static JavaField _cmj_END_PUNCTUATION;
    private static JavaField _cmj_CONNECTOR_PUNCTUATION;
    private static JavaField _cmj_OTHER_PUNCTUATION;
    private static JavaField _cmj_MATH_SYMBOL;
    private static JavaField _cmj_CURRENCY_SYMBOL;
    private static JavaField _cmj_MODIFIER_SYMBOL;
    private static JavaField _cmj_OTHER_SYMBOL;
    private static JavaField _cmj_INITIAL_QUOTE_PUNCTUATION;
    private static JavaField _cmj_FINAL_QUOTE_PUNCTUATION;
    /// <summary>
    /// Directionality codes, the values that getDirectionality returns for a char or a code point.
    /// </summary>
    private static JavaField _cmj_DIRECTIONALITY_UNDEFINED;
    private static JavaField _cmj_DIRECTIONALITY_LEFT_TO_RIGHT;
    private static JavaField _cmj_DIRECTIONALITY_RIGHT_TO_LEFT;
    private static JavaField _cmj_DIRECTIONALITY_RIGHT_TO_LEFT_ARABIC;
    private static JavaField _cmj_DIRECTIONALITY_EUROPEAN_NUMBER;
    private static JavaField _cmj_DIRECTIONALITY_EUROPEAN_NUMBER_SEPARATOR;
    private static JavaField _cmj_DIRECTIONALITY_EUROPEAN_NUMBER_TERMINATOR;
    private static JavaField _cmj_DIRECTIONALITY_ARABIC_NUMBER;
    private static JavaField _cmj_DIRECTIONALITY_COMMON_NUMBER_SEPARATOR;
    private static JavaField _cmj_DIRECTIONALITY_NONSPACING_MARK;
    private static JavaField _cmj_DIRECTIONALITY_BOUNDARY_NEUTRAL;
    private static JavaField _cmj_DIRECTIONALITY_PARAGRAPH_SEPARATOR;
    private static JavaField _cmj_DIRECTIONALITY_SEGMENT_SEPARATOR;
    private static JavaField _cmj_DIRECTIONALITY_WHITESPACE;
    private static JavaField _cmj_DIRECTIONALITY_OTHER_NEUTRALS;
    private static JavaField _cmj_DIRECTIONALITY_LEFT_TO_RIGHT_EMBEDDING;
    private static JavaField _cmj_DIRECTIONALITY_LEFT_TO_RIGHT_OVERRIDE;
    private static JavaField _cmj_DIRECTIONALITY_RIGHT_TO_LEFT_EMBEDDING;
    private static JavaField _cmj_DIRECTIONALITY_RIGHT_TO_LEFT_OVERRIDE;
    private static JavaField _cmj_DIRECTIONALITY_POP_DIRECTIONAL_FORMAT;
    private static JavaField _cmj_MIN_HIGH_SURROGATE;
    private static JavaField _cmj_MAX_HIGH_SURROGATE;
    private static JavaField _cmj_MIN_LOW_SURROGATE;
    private static JavaField _cmj_MAX_LOW_SURROGATE;
    private static JavaField _cmj_MIN_SURROGATE;
    private static JavaField _cmj_MAX_SURROGATE;
    private static JavaField _cmj_MIN_SUPPLEMENTARY_CODE_POINT;
    private static JavaField _cmj_MIN_CODE_POINT;
    private static JavaField _cmj_MAX_CODE_POINT;
    private static JavaField _cmj_SIZE;

    /// <summary>
    /// Runs once, before the first use of any Character member. It registers the class before
    /// creating handles because every JavaMethod and JavaField constructor is given _cmj_theClass.
    /// Any exception thrown here surfaces as a TypeInitializationException, and Character then
    /// stays unusable for the rest of the application domain.
    /// </summary>
    static Character()
    {
        _cmj_theClass = JavaClass.RegisterClass("java/lang/Character", typeof(Character));
        // Descriptor (C)V means one char argument and a void result; <init> is the JNI name for a
        // constructor. The first boolean is false here, as it is for the instance methods
        // charValue and compareTo, and true for every Java static method below.
        CharacterFld_0 = new JavaMethod(_cmj_theClass, typeof(Character), "<init>", "(C)V", false, false);
        valueOfFld_1 = new JavaMethod(_cmj_theClass, typeof(Character), "valueOf", "(C)Ljava/lang/Character;", true, false);
        // The .NET type given second is the type the call's result is converted to; charValue
        // returns a Java char, which arrives as a .NET char.
        charValueFld_2 = new JavaMethod(_cmj_theClass, typeof(char), "charValue", "()C", false, false);
        ToStringFld_3 = new JavaMethod(_cmj_theClass, typeof(string), "toString", "(C)Ljava/lang/String;", true, false);
        isValidCodePointFld_4 = new JavaMethod(_cmj_theClass, typeof(bool), "isValidCodePoint", "(I)Z", true, false);
        isSupplementaryCodePointFld_5 = new JavaMethod(_cmj_theClass, typeof(bool), "isSupplementaryCodePoint", "(I)Z", true, false);
        isHighSurrogateFld_6 = new JavaMethod(_cmj_theClass, typeof(bool), "isHighSurrogate", "(C)Z", true, false);
        isLowSurrogateFld_7 = new JavaMethod(_cmj_theClass, typeof(bool), "isLowSurrogate", "(C)Z", true, false);
        isSurrogatePairFld_8 = new JavaMethod(_cmj_theClass, typeof(bool), "isSurrogatePair", "(CC)Z", true, false);
        // charCount takes and returns an int, descriptor (I)I, because it works on code points
        // rather than chars.
        charCountFld_9 = new JavaMethod(_cmj_theClass, typeof(int), "charCount", "(I)I", true, false);
        toCodePointFld_10 = new JavaMethod(_cmj_theClass, typeof(int), "toCodePoint", "(CC)I", true, false);
        // CharSequence overloads use an L descriptor for an interface, so any Java object that
        // implements CharSequence is accepted, including a Java String.
        codePointAtFld_11 = new JavaMethod(_cmj_theClass, typeof(int), "codePointAt", "(Ljava/lang/CharSequence;I)I", true, false);
        codePointAtFld_12 = new JavaMethod(_cmj_theClass, typeof(int), "codePointAt", "([CI)I", true, false);
        codePointAtFld_13 = new JavaMethod(_cmj_theClass, typeof(int), "codePointAt", "([CII)I", true, false);
        codePointBeforeFld_14 = new JavaMethod(_cmj_theClass, typeof(int), "codePointBefore", "(Ljava/lang/CharSequence;I)I", true, false);
        codePointBeforeFld_15 = new JavaMethod(_cmj_theClass, typeof(int), "codePointBefore", "([CI)I", true, false);
        codePointBeforeFld_16 = new JavaMethod(_cmj_theClass, typeof(int), "codePointBefore", "([CII)I", true, false);
        // Descriptor (I[CI)I: a code point, a destination array and a destination index, returning
        // the number of chars written.
        toCharsFld_17 = new JavaMethod(_cmj_theClass, typeof(int), "toChars", "(I[CI)I", true, false);
        toCharsFld_18 = new JavaMethod(_cmj_theClass, typeof(charArray), "toChars", "(I)[C", true, false);
        // The CharSequence overload of codePointCount takes begin and end indexes; the char array
        // overload below takes an offset and a count instead, although both descriptors end in
        // II)I.
        codePointCountFld_19 = new JavaMethod(_cmj_theClass, typeof(int), "codePointCount", "(Ljava/lang/CharSequence;II)I", true, false);
        codePointCountFld_20 = new JavaMethod(_cmj_theClass, typeof(int), "codePointCount", "([CII)I", true, false);
        offsetByCodePointsFld_21 = new JavaMethod(_cmj_theClass, typeof(int), "offsetByCodePoints", "(Ljava/lang/CharSequence;II)I", true, false);
        // Descriptor ([CIIII)I: an array, then start, count, index and offset, five arguments in
        // all.
        offsetByCodePointsFld_22 = new JavaMethod(_cmj_theClass, typeof(int), "offsetByCodePoints", "([CIIII)I", true, false);
        isLowerCaseFld_23 = new JavaMethod(_cmj_theClass, typeof(bool), "isLowerCase", "(C)Z", true, false);
        isLowerCaseFld_24 = new JavaMethod(_cmj_theClass, typeof(bool), "isLowerCase", "(I)Z", true, false);
        isUpperCaseFld_25 = new JavaMethod(_cmj_theClass, typeof(bool), "isUpperCase", "(C)Z", true, false);
        isUpperCaseFld_26 = new JavaMethod(_cmj_theClass, typeof(bool), "isUpperCase", "(I)Z", true, false);
        isTitleCaseFld_27 = new JavaMethod(_cmj_theClass, typeof(bool), "isTitleCase", "(C)Z", true, false);
        isTitleCaseFld_28 = new JavaMethod(_cmj_theClass, typeof(bool), "isTitleCase", "(I)Z", true, false);
        isDigitFld_29 = new JavaMethod(_cmj_theClass, typeof(bool), "isDigit", "(C)Z", true, false);
        isDigitFld_30 = new JavaMethod(_cmj_theClass, typeof(bool), "isDigit", "(I)Z", true, false);
        isDefinedFld_31 = new JavaMethod(_cmj_theClass, typeof(bool), "isDefined", "(C)Z", true, false);
        isDefinedFld_32 = new JavaMethod(_cmj_theClass, typeof(bool), "isDefined", "(I)Z", true, false);
        isLetterFld_33 = new JavaMethod(_cmj_theClass, typeof(bool), "isLetter", "(C)Z", true, false);
        isLetterFld_34 = new JavaMethod(_cmj_theClass, typeof(bool), "isLetter", "(I)Z", true, false);
        isLetterOrDigitFld_35 = new JavaMethod(_cmj_theClass, typeof(bool), "isLetterOrDigit", "(C)Z", true, false);
        isLetterOrDigitFld_36 = new JavaMethod(_cmj_theClass, typeof(bool), "isLetterOrDigit", "(I)Z", true, false);
        isJavaLetterFld_37 = new JavaMethod(_cmj_theClass, typeof(bool), "isJavaLetter", "(C)Z", true, false);
        isJavaLetterOrDigitFld_38 = new JavaMethod(_cmj_theClass, typeof(bool), "isJavaLetterOrDigit", "(C)Z", true, false);
        isJavaIdentifierStartFld_39 = new JavaMethod(_cmj_theClass, typeof(bool), "isJavaIdentifierStart", "(C)Z", true, false);
        isJavaIdentifierStartFld_40 = new JavaMethod(_cmj_theClass, typeof(bool), "isJavaIdentifierStart", "(I)Z", true, false);
        isJavaIdentifierPartFld_41 = new JavaMethod(_cmj_theClass, typeof(bool), "isJavaIdentifierPart", "(C)Z", true, false);
        isJavaIdentifierPartFld_42 = new JavaMethod(_cmj_theClass, typeof(bool), "isJavaIdentifierPart", "(I)Z", true, false);
        isUnicodeIdentifierStartFld_43 = new JavaMethod(_cmj_theClass, typeof(bool), "isUnicodeIdentifierStart", "(C)Z", true, false);
        isUnicodeIdentifierStartFld_44 = new JavaMethod(_cmj_theClass, typeof(bool), "isUnicodeIdentifierStart", "(I)Z", true, false);
        isUnicodeIdentifierPartFld_45 = new JavaMethod(_cmj_theClass, typeof(bool), "isUnicodeIdentifierPart", "(C)Z", true, false);
        isUnicodeIdentifierPartFld_46 = new JavaMethod(_cmj_theClass, typeof(bool), "isUnicodeIdentifierPart", "(I)Z", true, false);
        isIdentifierIgnorableFld_47 = new JavaMethod(_cmj_theClass, typeof(bool), "isIdentifierIgnorable", "(C)Z", true, false);
        isIdentifierIgnorableFld_48 = new JavaMethod(_cmj_theClass, typeof(bool), "isIdentifierIgnorable", "(I)Z", true, false);
        // Case-mapping pairs. The char overloads return char and the int overloads return int code
        // points, as both their descriptors and their .NET result types show.
        toLowerCaseFld_49 = new JavaMethod(_cmj_theClass, typeof(char), "toLowerCase", "(C)C", true, false);
        toLowerCaseFld_50 = new JavaMethod(_cmj_theClass, typeof(int), "toLowerCase", "(I)I", true, false);
        toUpperCaseFld_51 = new JavaMethod(_cmj_theClass, typeof(char), "toUpperCase", "(C)C", true, false);
        toUpperCaseFld_52 = new JavaMethod(_cmj_theClass, typeof(int), "toUpperCase", "(I)I", true, false);
        toTitleCaseFld_53 = new JavaMethod(_cmj_theClass, typeof(char), "toTitleCase", "(C)C", true, false);
        toTitleCaseFld_54 = new JavaMethod(_cmj_theClass, typeof(int), "toTitleCase", "(I)I", true, false);
        // digit takes the character first and the radix second, in both its char and its int form.
        digitFld_55 = new JavaMethod(_cmj_theClass, typeof(int), "digit", "(CI)I", true, false);
        digitFld_56 = new JavaMethod(_cmj_theClass, typeof(int), "digit", "(II)I", true, false);
        getNumericValueFld_57 = new JavaMethod(_cmj_theClass, typeof(int), "getNumericValue", "(C)I", true, false);
        getNumericValueFld_58 = new JavaMethod(_cmj_theClass, typeof(int), "getNumericValue", "(I)I", true, false);
        isSpaceFld_59 = new JavaMethod(_cmj_theClass, typeof(bool), "isSpace", "(C)Z", true, false);
        isSpaceCharFld_60 = new JavaMethod(_cmj_theClass, typeof(bool), "isSpaceChar", "(C)Z", true, false);
        isSpaceCharFld_61 = new JavaMethod(_cmj_theClass, typeof(bool), "isSpaceChar", "(I)Z", true, false);
        isWhitespaceFld_62 = new JavaMethod(_cmj_theClass, typeof(bool), "isWhitespace", "(C)Z", true, false);
        isWhitespaceFld_63 = new JavaMethod(_cmj_theClass, typeof(bool), "isWhitespace", "(I)Z", true, false);
        isISOControlFld_64 = new JavaMethod(_cmj_theClass, typeof(bool), "isISOControl", "(C)Z", true, false);
        isISOControlFld_65 = new JavaMethod(_cmj_theClass, typeof(bool), "isISOControl", "(I)Z", true, false);
        GetType_JavaFld_66 = new JavaMethod(_cmj_theClass, typeof(int), "getType", "(C)I", true, false);
        GetType_JavaFld_67 = new JavaMethod(_cmj_theClass, typeof(int), "getType", "(I)I", true, false);
        // forDigit goes the other way, from an int digit and radix to a char, so its descriptor is
        // (II)C.
        forDigitFld_68 = new JavaMethod(_cmj_theClass, typeof(char), "forDigit", "(II)C", true, false);
        // getDirectionality returns a Java byte (B), which arrives as a .NET byte.
        getDirectionalityFld_69 = new JavaMethod(_cmj_theClass, typeof(byte), "getDirectionality", "(C)B", true, false);
        getDirectionalityFld_70 = new JavaMethod(_cmj_theClass, typeof(byte), "getDirectionality", "(I)B", true, false);
        isMirroredFld_71 = new JavaMethod(_cmj_theClass, typeof(bool), "isMirrored", "(C)Z", true, false);
        isMirroredFld_72 = new JavaMethod(_cmj_theClass, typeof(bool), "isMirrored", "(I)Z", true, false);
        // compareTo(Character) has an L descriptor for its argument; the first boolean is false
        // because it is an instance method.
        compareToFld_73 = new JavaMethod(_cmj_theClass, typeof(int), "compareTo", "(Ljava/lang/Character;)I", false, false);
        reverseBytesFld_74 = new JavaMethod(_cmj_theClass, typeof(char), "reverseBytes", "(C)C", true, false);
        // compareTo(Object) is the overload Java provides for the Comparable interface; it casts
        // its argument to Character inside Java.
        compareToFld_75 = new JavaMethod(_cmj_theClass, typeof(int), "compareTo", "(Ljava/lang/Object;)I", false, false);
        // JavaField handles take the class, the .NET type, the Java field name and the field
        // descriptor. Both booleans are true for every constant registered here, all of which are
        // Java static constants.
        _cmj_MIN_RADIX = new JavaField(_cmj_theClass, typeof(int), "MIN_RADIX", "I", true, true);
        _cmj_MAX_RADIX = new JavaField(_cmj_theClass, typeof(int), "MAX_RADIX", "I", true, true);
        _cmj_MIN_VALUE = new JavaField(_cmj_theClass, typeof(char), "MIN_VALUE", "C", true, true);
        _cmj_MAX_VALUE = new JavaField(_cmj_theClass, typeof(char), "MAX_VALUE", "C", true, true);
        // TYPE is typed java.lang.Class with an object descriptor, so its property reads an object
        // value and casts it.
        _cmj_TYPE = new JavaField(_cmj_theClass, typeof(java.lang.Class), "TYPE", "Ljava/lang/Class;", true, true);
        // Every category and directionality constant is a Java byte, descriptor B, and its
        // property reads it through staticbyteValue.
        _cmj_UNASSIGNED = new JavaField(_cmj_theClass, typeof(byte), "UNASSIGNED", "B", true, true);
        _cmj_UPPERCASE_LETTER = new JavaField(_cmj_theClass, typeof(byte), "UPPERCASE_LETTER", "B", true, true);
        _cmj_LOWERCASE_LETTER = new JavaField(_cmj_theClass, typeof(byte), "LOWERCASE_LETTER", "B", true, true);
        _cmj_TITLECASE_LETTER = new JavaField(_cmj_theClass, typeof(byte), "TITLECASE_LETTER", "B", true, true);
        _cmj_MODIFIER_LETTER = new JavaField(_cmj_theClass, typeof(byte), "MODIFIER_LETTER", "B", true, true);
        _cmj_OTHER_LETTER = new JavaField(_cmj_theClass, typeof(byte), "OTHER_LETTER", "B", true, true);
        _cmj_NON_SPACING_MARK = new JavaField(_cmj_theClass, typeof(byte), "NON_SPACING_MARK", "B", true, true);
        _cmj_ENCLOSING_MARK = new JavaField(_cmj_theClass, typeof(byte), "ENCLOSING_MARK", "B", true, true);
        _cmj_COMBINING_SPACING_MARK = new JavaField(_cmj_theClass, typeof(byte), "COMBINING_SPACING_MARK", "B", true, true);
        _cmj_DECIMAL_DIGIT_NUMBER = new JavaField(_cmj_theClass, typeof(byte), "DECIMAL_DIGIT_NUMBER", "B", true, true);
        _cmj_LETTER_NUMBER = new JavaField(_cmj_theClass, typeof(byte), "LETTER_NUMBER", "B", true, true);
        _cmj_OTHER_NUMBER = new JavaField(_cmj_theClass, typeof(byte), "OTHER_NUMBER", "B", true, true);
        _cmj_SPACE_SEPARATOR = new JavaField(_cmj_theClass, typeof(byte), "SPACE_SEPARATOR", "B", true, true);
        _cmj_LINE_SEPARATOR = new JavaField(_cmj_theClass, typeof(byte), "LINE_SEPARATOR", "B", true, true);
        _cmj_PARAGRAPH_SEPARATOR = new JavaField(_cmj_theClass, typeof(byte), "PARAGRAPH_SEPARATOR", "B", true, true);
        _cmj_CONTROL = new JavaField(_cmj_theClass, typeof(byte), "CONTROL", "B", true, true);
        _cmj_FORMAT = new JavaField(_cmj_theClass, typeof(byte), "FORMAT", "B", true, true);
        _cmj_PRIVATE_USE = new JavaField(_cmj_theClass, typeof(byte), "PRIVATE_USE", "B", true, true);
        _cmj_SURROGATE = new JavaField(_cmj_theClass, typeof(byte), "SURROGATE", "B", true, true);
        _cmj_DASH_PUNCTUATION = new JavaField(_cmj_theClass, typeof(byte), "DASH_PUNCTUATION", "B", true, true);
        _cmj_START_PUNCTUATION = new JavaField(_cmj_theClass, typeof(byte), "START_PUNCTUATION", "B", true, true);
        _cmj_END_PUNCTUATION = new JavaField(_cmj_theClass, typeof(byte), "END_PUNCTUATION", "B", true, true);
        _cmj_CONNECTOR_PUNCTUATION = new JavaField(_cmj_theClass, typeof(byte), "CONNECTOR_PUNCTUATION", "B", true, true);
        _cmj_OTHER_PUNCTUATION = new JavaField(_cmj_theClass, typeof(byte), "OTHER_PUNCTUATION", "B", true, true);
        _cmj_MATH_SYMBOL = new JavaField(_cmj_theClass, typeof(byte), "MATH_SYMBOL", "B", true, true);
        _cmj_CURRENCY_SYMBOL = new JavaField(_cmj_theClass, typeof(byte), "CURRENCY_SYMBOL", "B", true, true);
        _cmj_MODIFIER_SYMBOL = new JavaField(_cmj_theClass, typeof(byte), "MODIFIER_SYMBOL", "B", true, true);
        _cmj_OTHER_SYMBOL = new JavaField(_cmj_theClass, typeof(byte), "OTHER_SYMBOL", "B", true, true);
        _cmj_INITIAL_QUOTE_PUNCTUATION = new JavaField(_cmj_theClass, typeof(byte), "INITIAL_QUOTE_PUNCTUATION", "B", true, true);
        _cmj_FINAL_QUOTE_PUNCTUATION = new JavaField(_cmj_theClass, typeof(byte), "FINAL_QUOTE_PUNCTUATION", "B", true, true);
        _cmj_DIRECTIONALITY_UNDEFINED = new JavaField(_cmj_theClass, typeof(byte), "DIRECTIONALITY_UNDEFINED", "B", true, true);
        _cmj_DIRECTIONALITY_LEFT_TO_RIGHT = new JavaField(_cmj_theClass, typeof(byte), "DIRECTIONALITY_LEFT_TO_RIGHT", "B", true, true);
        _cmj_DIRECTIONALITY_RIGHT_TO_LEFT = new JavaField(_cmj_theClass, typeof(byte), "DIRECTIONALITY_RIGHT_TO_LEFT", "B", true, true);
        _cmj_DIRECTIONALITY_RIGHT_TO_LEFT_ARABIC = new JavaField(_cmj_theClass, typeof(byte), "DIRECTIONALITY_RIGHT_TO_LEFT_ARABIC", "B", true, true);
        _cmj_DIRECTIONALITY_EUROPEAN_NUMBER = new JavaField(_cmj_theClass, typeof(byte), "DIRECTIONALITY_EUROPEAN_NUMBER", "B", true, true);
        _cmj_DIRECTIONALITY_EUROPEAN_NUMBER_SEPARATOR = new JavaField(_cmj_theClass, typeof(byte), "DIRECTIONALITY_EUROPEAN_NUMBER_SEPARATOR", "B", true, true);
        _cmj_DIRECTIONALITY_EUROPEAN_NUMBER_TERMINATOR = new JavaField(_cmj_theClass, typeof(byte), "DIRECTIONALITY_EUROPEAN_NUMBER_TERMINATOR", "B", true, true);
        _cmj_DIRECTIONALITY_ARABIC_NUMBER = new JavaField(_cmj_theClass, typeof(byte), "DIRECTIONALITY_ARABIC_NUMBER", "B", true, true);
        _cmj_DIRECTIONALITY_COMMON_NUMBER_SEPARATOR = new JavaField(_cmj_theClass, typeof(byte), "DIRECTIONALITY_COMMON_NUMBER_SEPARATOR", "B", true, true);
        _cmj_DIRECTIONALITY_NONSPACING_MARK = new JavaField(_cmj_theClass, typeof(byte), "DIRECTIONALITY_NONSPACING_MARK", "B", true, true);
        _cmj_DIRECTIONALITY_BOUNDARY_NEUTRAL = new JavaField(_cmj_theClass, typeof(byte), "DIRECTIONALITY_BOUNDARY_NEUTRAL", "B", true, true);
        _cmj_DIRECTIONALITY_PARAGRAPH_SEPARATOR = new JavaField(_cmj_theClass, typeof(byte), "DIRECTIONALITY_PARAGRAPH_SEPARATOR", "B", true, true);
        _cmj_DIRECTIONALITY_SEGMENT_SEPARATOR = new JavaField(_cmj_theClass, typeof(byte), "DIRECTIONALITY_SEGMENT_SEPARATOR", "B", true, true);
        _cmj_DIRECTIONALITY_WHITESPACE = new JavaField(_cmj_theClass, typeof(byte), "DIRECTIONALITY_WHITESPACE", "B", true, true);
        _cmj_DIRECTIONALITY_OTHER_NEUTRALS = new JavaField(_cmj_theClass, typeof(byte), "DIRECTIONALITY_OTHER_NEUTRALS", "B", true, true);
        _cmj_DIRECTIONALITY_LEFT_TO_RIGHT_EMBEDDING = new JavaField(_cmj_theClass, typeof(byte), "DIRECTIONALITY_LEFT_TO_RIGHT_EMBEDDING", "B", true, true);
        _cmj_DIRECTIONALITY_LEFT_TO_RIGHT_OVERRIDE = new JavaField(_cmj_theClass, typeof(byte), "DIRECTIONALITY_LEFT_TO_RIGHT_OVERRIDE", "B", true, true);
        _cmj_DIRECTIONALITY_RIGHT_TO_LEFT_EMBEDDING = new JavaField(_cmj_theClass, typeof(byte), "DIRECTIONALITY_RIGHT_TO_LEFT_EMBEDDING", "B", true, true);
        _cmj_DIRECTIONALITY_RIGHT_TO_LEFT_OVERRIDE = new JavaField(_cmj_theClass, typeof(byte), "DIRECTIONALITY_RIGHT_TO_LEFT_OVERRIDE", "B", true, true);
        _cmj_DIRECTIONALITY_POP_DIRECTIONAL_FORMAT = new JavaField(_cmj_theClass, typeof(byte), "DIRECTIONALITY_POP_DIRECTIONAL_FORMAT", "B", true, true);
        // Surrogate bounds are chars, descriptor C; the code point bounds further down are ints,
        // descriptor I.
        _cmj_MIN_HIGH_SURROGATE = new JavaField(_cmj_theClass, typeof(char), "MIN_HIGH_SURROGATE", "C", true, true);
        _cmj_MAX_HIGH_SURROGATE = new JavaField(_cmj_theClass, typeof(char), "MAX_HIGH_SURROGATE", "C", true, true);
        _cmj_MIN_LOW_SURROGATE = new JavaField(_cmj_theClass, typeof(char), "MIN_LOW_SURROGATE", "C", true, true);
        _cmj_MAX_LOW_SURROGATE = new JavaField(_cmj_theClass, typeof(char), "MAX_LOW_SURROGATE", "C", true, true);
        _cmj_MIN_SURROGATE = new JavaField(_cmj_theClass, typeof(char), "MIN_SURROGATE", "C", true, true);
        _cmj_MAX_SURROGATE = new JavaField(_cmj_theClass, typeof(char), "MAX_SURROGATE", "C", true, true);
        _cmj_MIN_SUPPLEMENTARY_CODE_POINT = new JavaField(_cmj_theClass, typeof(int), "MIN_SUPPLEMENTARY_CODE_POINT", "I", true, true);
        _cmj_MIN_CODE_POINT = new JavaField(_cmj_theClass, typeof(int), "MIN_CODE_POINT", "I", true, true);
        _cmj_MAX_CODE_POINT = new JavaField(_cmj_theClass, typeof(int), "MAX_CODE_POINT", "I", true, true);
        // SIZE is an int field; the Java value is the bit width of a char.
        _cmj_SIZE = new JavaField(_cmj_theClass, typeof(int), "SIZE", "I", true, true);
    }

    #endregion

    #region Constructors and instance methods

    /// <summary>
    /// Wraps an existing Java Character reference without making any Java call; valueOf uses this
    /// path when it already holds a reference.
    /// </summary>
    public Character(JNIHandle jobj)
    : base(jobj)
    {
    }

    /// <summary>
    /// Creates a new Java Character that holds value. The base is given a null handle first because
    /// the Java object does not exist until the constructor call below returns.
    /// </summary>
    public Character(char value)
    : base(JNIHandle.NULL)
    {
    // The jvalue array length must equal the number of Add calls, here one. The using block
    // disposes the argument block once the call has returned or thrown.
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(value))
    {
    // The constructor handle returns the new object's raw reference, which is stored as a long in
    // JObject. If the call throws, JObject keeps the null handle the base was given.
    this.JObject = (long)(IntPtr)CharacterFld_0.CallObject(this, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    } 

/// <summary>
/// Returns the char held by the Java object. The handle is called with this proxy as target because
/// charValue is an instance method.
/// </summary>
public char charValue()
{
return charValueFld_2.CallChar(this);
}

    /// <summary>
    /// Calls Java compareTo(Object), which casts its argument to Character, so a Java argument of
    /// any other class fails inside Java. The result is negative, zero or positive; for example 'a'
    /// compared with 'c' gives a negative number.
    /// </summary>
    public int compareTo(object arg1)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(arg1))
    {
    return compareToFld_75.CallInt(this, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    } 
    /// <summary>
    /// Compares this character's value with that of anotherCharacter. The result is zero only when
    /// both hold the same char and is positive when this one is larger, for example 'z' against
    /// 'a'.
    /// </summary>
    public int compareTo(Character anotherCharacter)
    {
    // The cast to object selects Add's object overload, the same one used elsewhere in this class
    // for char array arguments.
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add((object)anotherCharacter))
    {
    return compareToFld_73.CallInt(this, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    } 

    #endregion

    #region Public static members

    public static char MIN_VALUE {
        get {
            char rtnVal;
            rtnVal = _cmj_MIN_VALUE.staticcharValue;
            return rtnVal;
        }
    }

    public static char MAX_VALUE {
        get {
            char rtnVal;
            rtnVal = _cmj_MAX_VALUE.staticcharValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// The Class object Java uses for the primitive char type, as opposed to the Character class.
    /// The getter casts the object value it reads to the java.lang.Class proxy.
    /// </summary>
    public static java.lang.Class TYPE {
        get {
            java.lang.Class rtnVal;
            rtnVal = (java.lang.Class)_cmj_TYPE.staticobjectValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// Swaps the two bytes of ch; for example 0x1234 becomes 0x3412. Applying it twice gives back
    /// the original char.
    /// </summary>
    public static char reverseBytes(char ch)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(ch))
    {
    return reverseBytesFld_74.CallChar((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    public static char forDigit(int digit, int radix)
    {
    // Arguments are added in Java parameter order, digit then radix. Swapping them would still
    // compile because both are int.
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[2]).Add(digit).Add(radix))
    {
    return forDigitFld_68.CallChar((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Maps ch to titlecase. For most letters this matches toUpperCase, but the two-letter digraph
    /// characters map to a form with a capital first letter and a small second letter. The result
    /// is always a single char.
    /// </summary>
    public static char toTitleCase(char ch)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(ch))
    {
    return toTitleCaseFld_53.CallChar((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Code-point overload, which also covers supplementary characters that the char overload
    /// cannot represent. C# picks it whenever the argument's static type is int, for example a
    /// value returned by codePointAt.
    /// </summary>
    public static int toTitleCase(int codePoint)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(codePoint))
    {
    return toTitleCaseFld_54.CallInt((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Category that GetType_Java reports for currency signs such as '$'.
    /// </summary>
    public static byte CURRENCY_SYMBOL {
        get {
            byte rtnVal;
            rtnVal = _cmj_CURRENCY_SYMBOL.staticbyteValue;
            return rtnVal;
        }
    }

    public static char toUpperCase(char ch)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(ch))
    {
    return toUpperCaseFld_51.CallChar((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Maps a code point, so supplementary letters with case, such as those in the DESERET block,
    /// also change. A value with no uppercase mapping comes back unchanged.
    /// </summary>
    public static int toUpperCase(int codePoint)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(codePoint))
    {
    return toUpperCaseFld_52.CallInt((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// 'A' gives 'a'. Characters with no lowercase mapping, digits among them, are returned as
    /// given.
    /// </summary>
    public static char toLowerCase(char ch)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(ch))
    {
    return toLowerCaseFld_49.CallChar((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Code-point form of toLowerCase; it is the one to use on values from codePointAt, so a
    /// surrogate pair is mapped as one character rather than as two unmapped halves.
    /// </summary>
    public static int toLowerCase(int codePoint)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(codePoint))
    {
    return toLowerCaseFld_50.CallInt((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// True when ch may begin an identifier under Unicode rules, for example 'A', and false for
    /// '1'. Unlike isJavaIdentifierStart, it does not accept '$'.
    /// </summary>
    public static bool isUnicodeIdentifierStart(char ch)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(ch))
    {
    return isUnicodeIdentifierStartFld_43.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Code-point form of the test above; it gives false for each half of a surrogate pair passed
    /// separately as a char, but can be true for the joined code point.
    /// </summary>
    public static bool isUnicodeIdentifierStart(int codePoint)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(codePoint))
    {
    return isUnicodeIdentifierStartFld_44.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Adds digits, connecting punctuation, combining marks and identifier-ignorable characters to
    /// the start set, so '1' and '_' are true here.
    /// </summary>
    public static bool isUnicodeIdentifierPart(char ch)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(ch))
    {
    return isUnicodeIdentifierPartFld_45.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    public static bool isUnicodeIdentifierPart(int codePoint)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(codePoint))
    {
    return isUnicodeIdentifierPartFld_46.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Category codes are read from Java as bytes. Compare against these properties rather than
    /// literal numbers, so that both sides of a comparison come through the same conversion.
    /// </summary>
    public static byte ENCLOSING_MARK {
        get {
            byte rtnVal;
            rtnVal = _cmj_ENCLOSING_MARK.staticbyteValue;
            return rtnVal;
        }
    }

    public static byte NON_SPACING_MARK {
        get {
            byte rtnVal;
            rtnVal = _cmj_NON_SPACING_MARK.staticbyteValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// Category that GetType_Java reports for any single high or low surrogate char. This is why
    /// char predicates such as isLetter give false for each half of a pair.
    /// </summary>
    public static byte SURROGATE {
        get {
            byte rtnVal;
            rtnVal = _cmj_SURROGATE.staticbyteValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// Category of symbols such as '+' and '='.
    /// </summary>
    public static byte MATH_SYMBOL {
        get {
            byte rtnVal;
            rtnVal = _cmj_MATH_SYMBOL.staticbyteValue;
            return rtnVal;
        }
    }

    public static byte MODIFIER_SYMBOL {
        get {
            byte rtnVal;
            rtnVal = _cmj_MODIFIER_SYMBOL.staticbyteValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// Directionality reported for characters that have no effect on text direction, such as most
    /// control characters.
    /// </summary>
    public static byte DIRECTIONALITY_BOUNDARY_NEUTRAL {
        get {
            byte rtnVal;
            rtnVal = _cmj_DIRECTIONALITY_BOUNDARY_NEUTRAL.staticbyteValue;
            return rtnVal;
        }
    }

    public static byte DIRECTIONALITY_EUROPEAN_NUMBER_TERMINATOR {
        get {
            byte rtnVal;
            rtnVal = _cmj_DIRECTIONALITY_EUROPEAN_NUMBER_TERMINATOR.staticbyteValue;
            return rtnVal;
        }
    }

    public static byte DIRECTIONALITY_RIGHT_TO_LEFT_EMBEDDING {
        get {
            byte rtnVal;
            rtnVal = _cmj_DIRECTIONALITY_RIGHT_TO_LEFT_EMBEDDING.staticbyteValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// Returns the char index reached by moving codePointOffset code points from index, counting a
    /// surrogate pair as one step. With seq = 'a', U+D83D, U+DE00, 'b' and index 0, an offset of 2
    /// returns 3, and an offset of -1 from index 3 returns 1. Java throws IndexOutOfBoundsException
    /// if the move runs past either end.
    /// </summary>
    public static int offsetByCodePoints(java.lang.CharSequence seq, int index, int codePointOffset)
    {
    // seq is added together with typeof(java.lang.CharSequence), matching the CharSequence
    // descriptor of the bound method. index and codePointOffset follow in Java parameter order.
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[3]).Add((object)seq, typeof(java.lang.CharSequence)).Add(index).Add(codePointOffset))
    {
    return offsetByCodePointsFld_21.CallInt((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Same stepping, but confined to a[start .. start+count). A high surrogate at the last
    /// position of the range counts as one code point on its own, because its partner lies outside
    /// the range.
    /// </summary>
    public static int offsetByCodePoints(charArray a, int start, int count, int index, int codePointOffset)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[5]).Add((object)a).Add(start).Add(count).Add(index).Add(codePointOffset))
    {
    return offsetByCodePointsFld_22.CallInt((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Strong right-to-left class; getDirectionality returns it for Hebrew letters.
    /// </summary>
    public static byte DIRECTIONALITY_RIGHT_TO_LEFT {
        get {
            byte rtnVal;
            rtnVal = _cmj_DIRECTIONALITY_RIGHT_TO_LEFT.staticbyteValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// 0x10000, the first code point that needs two chars; charCount returns 2 from this value
    /// upward.
    /// </summary>
    public static int MIN_SUPPLEMENTARY_CODE_POINT {
        get {
            int rtnVal;
            rtnVal = _cmj_MIN_SUPPLEMENTARY_CODE_POINT.staticintValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// Category of the characters for which isDigit is true: '0'..'9' and the decimal digits of
    /// other scripts.
    /// </summary>
    public static byte DECIMAL_DIGIT_NUMBER {
        get {
            byte rtnVal;
            rtnVal = _cmj_DECIMAL_DIGIT_NUMBER.staticbyteValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// ',' and ':' have this directionality, while '+' and '-' get
    /// DIRECTIONALITY_EUROPEAN_NUMBER_SEPARATOR, so the two separator classes cover different
    /// characters.
    /// </summary>
    public static byte DIRECTIONALITY_COMMON_NUMBER_SEPARATOR {
        get {
            byte rtnVal;
            rtnVal = _cmj_DIRECTIONALITY_COMMON_NUMBER_SEPARATOR.staticbyteValue;
            return rtnVal;
        }
    }

    public static byte DIRECTIONALITY_EUROPEAN_NUMBER_SEPARATOR {
        get {
            byte rtnVal;
            rtnVal = _cmj_DIRECTIONALITY_EUROPEAN_NUMBER_SEPARATOR.staticbyteValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// Override and embedding codes are reported for the formatting characters themselves, not for
    /// the text those characters govern.
    /// </summary>
    public static byte DIRECTIONALITY_LEFT_TO_RIGHT_OVERRIDE {
        get {
            byte rtnVal;
            rtnVal = _cmj_DIRECTIONALITY_LEFT_TO_RIGHT_OVERRIDE.staticbyteValue;
            return rtnVal;
        }
    }

    #endregion

    #region Individually generated method(s)

    public static Character valueOf(char c)
    {
    using(var cmjArgs0 = new JavaMethodArguments(new jvalue[1]).Add(c))
    {
        JavaMethod cmjJMethod2 = valueOfFld_1;
        // The branch depends on the method handle and not on c.
        if (cmjJMethod2.IsLeafType)
        {
            long cmjTRtnVal3 = (long)(IntPtr)cmjJMethod2.CallObject((JavaProxy)null, cmjArgs0);
            // Zero is the null reference; returning null here keeps a proxy from wrapping nothing.
            if (cmjTRtnVal3 == 0L) return null;
            return new java.lang.Character(new JNIHandle(cmjTRtnVal3));
        }
        else
        {
            return (Character)cmjJMethod2.CallObject((JavaProxy)null, typeof(Character), false, cmjArgs0);
        }
    } // end: using cmjArgs0
    }

    /// <summary>
    /// Returns a one-character string built by Java. This is a static overload that takes a char;
    /// it does not replace the instance ToString inherited from the base proxy.
    /// </summary>
    public static string ToString(char c)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(c))
    {
    return ToStringFld_3.CallString((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// True for 0 through 0x10FFFF, that is MIN_CODE_POINT..MAX_CODE_POINT; -1 and 0x110000 give
    /// false. Several int methods here, charCount and toCodePoint among them, do not check this
    /// themselves.
    /// </summary>
    public static bool isValidCodePoint(int codePoint)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(codePoint))
    {
    return isValidCodePointFld_4.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// True for 0x10000 through 0x10FFFF, the code points that toChars turns into two chars; 0xFFFF
    /// gives false.
    /// </summary>
    public static bool isSupplementaryCodePoint(int codePoint)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(codePoint))
    {
    return isSupplementaryCodePointFld_5.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// True for 0xD800 through 0xDBFF, the first half of a pair; 0xD83D is true and 0xDE00 is
    /// false.
    /// </summary>
    public static bool isHighSurrogate(char ch)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(ch))
    {
    return isHighSurrogateFld_6.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// True for 0xDC00 through 0xDFFF, the second half of a pair; 0xDE00 is true.
    /// </summary>
    public static bool isLowSurrogate(char ch)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(ch))
    {
    return isLowSurrogateFld_7.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Both halves must be in range and in order: (0xD83D, 0xDE00) gives true and (0xDE00, 0xD83D)
    /// gives false. Check this before calling toCodePoint, which does not validate.
    /// </summary>
    public static bool isSurrogatePair(char high, char low)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[2]).Add(high).Add(low))
    {
    return isSurrogatePairFld_8.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Returns 2 when codePoint is at least 0x10000 and 1 otherwise, without validating, so
    /// 0x110000 also gives 2. It advances a char index past one code point: i +=
    /// charCount(codePointAt(seq, i)).
    /// </summary>
    public static int charCount(int codePoint)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(codePoint))
    {
    return charCountFld_9.CallInt((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Joins a pair as ((high - 0xD800) &lt;&lt; 10) + (low - 0xDC00) + 0x10000. For high 0xD83D
    /// and low 0xDE00: 0x3D &lt;&lt; 10 is 0xF400, adding 0x200 gives 0xF600, and adding 0x10000
    /// gives 0x1F600. Inputs that are not a pair give a meaningless value rather than an error.
    /// </summary>
    public static int toCodePoint(char high, char low)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[2]).Add(high).Add(low))
    {
    return toCodePointFld_10.CallInt((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Returns the char at index, or the joined code point when that char is a high surrogate
    /// followed by a low one. With seq = U+D83D, U+DE00, index 0 gives 0x1F600 while index 1 gives
    /// 0xDE00 alone. Java throws if index lies outside the sequence.
    /// </summary>
    public static int codePointAt(java.lang.CharSequence seq, int index)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[2]).Add((object)seq, typeof(java.lang.CharSequence)).Add(index))
    {
    return codePointAtFld_11.CallInt((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Same as the CharSequence overload, except that the low surrogate may be looked for up to the
    /// end of a.
    /// </summary>
    public static int codePointAt(charArray a, int index)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[2]).Add((object)a).Add(index))
    {
    return codePointAtFld_12.CallInt((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// limit is an exclusive bound on the low-surrogate lookup: with a = 0xD83D, 0xDE00 and index
    /// 0, a limit of 1 returns 0xD83D and a limit of 2 returns 0x1F600. Java throws if index is not
    /// below limit or if limit exceeds the array length.
    /// </summary>
    public static int codePointAt(charArray a, int index, int limit)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[3]).Add((object)a).Add(index).Add(limit))
    {
    return codePointAtFld_13.CallInt((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Looks at the char before index and joins it with the one before that when they form a pair.
    /// With seq = U+D83D, U+DE00, index 2 gives 0x1F600 and index 1 gives 0xD83D. Index 0 has
    /// nothing before it, and Java throws.
    /// </summary>
    public static int codePointBefore(java.lang.CharSequence seq, int index)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[2]).Add((object)seq, typeof(java.lang.CharSequence)).Add(index))
    {
    return codePointBeforeFld_14.CallInt((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Array form of codePointBefore; the backward look may reach down to a[0].
    /// </summary>
    public static int codePointBefore(charArray a, int index)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[2]).Add((object)a).Add(index))
    {
    return codePointBeforeFld_15.CallInt((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// start is the lowest index the backward look may reach: with a = 0xD83D, 0xDE00, index 2 and
    /// start 1, only 0xDE00 is seen, and it is returned unjoined.
    /// </summary>
    public static int codePointBefore(charArray a, int index, int start)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[3]).Add((object)a).Add(index).Add(start))
    {
    return codePointBeforeFld_16.CallInt((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Writes codePoint at dst[dstIndex] as one char or as a high and a low surrogate, and returns
    /// how many chars it wrote, 1 or 2. For 0x1F600 it writes 0xD83D then 0xDE00 and returns 2, so
    /// the caller must leave room for two chars. The writes go to the Java array that dst wraps.
    /// </summary>
    public static int toChars(int codePoint, charArray dst, int dstIndex)
    {
    // The int, the array and the index are added in Java parameter order; the array is cast to
    // object like every charArray argument in this class.
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[3]).Add(codePoint).Add((object)dst).Add(dstIndex))
    {
    return toCharsFld_17.CallInt((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Returns a new array of one or two chars, built along the same two branches as valueOf. Java
    /// throws IllegalArgumentException for an invalid code point.
    /// </summary>
    public static charArray toChars(int codePoint)
    {
    using(var cmjArgs0 = new JavaMethodArguments(new jvalue[1]).Add(codePoint))
    {
        JavaMethod cmjJMethod2 = toCharsFld_18;
        // IsLeafType is read from the toChars handle, so the branch does not depend on codePoint.
        if (cmjJMethod2.IsLeafType)
        {
            long cmjTRtnVal3 = (long)(IntPtr)cmjJMethod2.CallObject((JavaProxy)null, cmjArgs0);
            if (cmjTRtnVal3 == 0L) return null;
            return new Codemesh.JuggerNET.charArray(new JNIHandle(cmjTRtnVal3));
        }
        else
        {
            return (charArray)cmjJMethod2.CallObject((JavaProxy)null, typeof(Codemesh.JuggerNET.charArray), false, cmjArgs0);
        }
    } // end: using cmjArgs0
    }

    /// <summary>
    /// Counts code points in seq from beginIndex up to but not including endIndex; a joined pair
    /// counts once and a lone surrogate counts once. For 'a', U+D83D, U+DE00 the range 0..3 gives
    /// 2, and 0..2 also gives 2 because the high surrogate has no partner inside that range.
    /// </summary>
    public static int codePointCount(java.lang.CharSequence seq, int beginIndex, int endIndex)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[3]).Add((object)seq, typeof(java.lang.CharSequence)).Add(beginIndex).Add(endIndex))
    {
    return codePointCountFld_19.CallInt((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Unlike the CharSequence overload, the second and third arguments are an offset and a length,
    /// not begin and end: codePointCount(a, 1, 2) covers a[1] and a[2].
    /// </summary>
    public static int codePointCount(charArray a, int offset, int count)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[3]).Add((object)a).Add(offset).Add(count))
    {
    return codePointCountFld_20.CallInt((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Given one half of a surrogate pair it returns false; pass the code point from codePointAt to
    /// test supplementary letters.
    /// </summary>
    public static bool isLowerCase(char ch)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(ch))
    {
    return isLowerCaseFld_23.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// C# chooses between the two overloads by the argument's static type. A char converts
    /// implicitly to int, so if the char overload were removed, char arguments would come here
    /// without a compile error.
    /// </summary>
    public static bool isLowerCase(int codePoint)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(codePoint))
    {
    return isLowerCaseFld_24.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// 'A' gives true and 'a' false; the titlecase digraph forms are neither upper nor lower case.
    /// </summary>
    public static bool isUpperCase(char ch)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(ch))
    {
    return isUpperCaseFld_25.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Code-point form; Deseret capital letters above 0xFFFF give true here, while their surrogate
    /// halves give false in the char overload.
    /// </summary>
    public static bool isUpperCase(int codePoint)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(codePoint))
    {
    return isUpperCaseFld_26.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// True only for the few titlecase letters, such as the digraph forms with a capital first
    /// letter; ordinary capitals give false.
    /// </summary>
    public static bool isTitleCase(char ch)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(ch))
    {
    return isTitleCaseFld_27.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    public static bool isTitleCase(int codePoint)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(codePoint))
    {
    return isTitleCaseFld_28.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// True for decimal digits in any script, not only '0'..'9'; Roman numeral characters and
    /// superscript digits give false.
    /// </summary>
    public static bool isDigit(char ch)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(ch))
    {
    return isDigitFld_29.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Code-point form of isDigit; supplementary decimal digits give true here.
    /// </summary>
    public static bool isDigit(int codePoint)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(codePoint))
    {
    return isDigitFld_30.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// True when the JVM's Unicode data assigns ch. The answer can differ between JVMs built with
    /// different Unicode data.
    /// </summary>
    public static bool isDefined(char ch)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(ch))
    {
    return isDefinedFld_31.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Code-point form of isDefined; unassigned code points report UNASSIGNED from GetType_Java.
    /// </summary>
    public static bool isDefined(int codePoint)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(codePoint))
    {
    return isDefinedFld_32.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// True for the five letter categories, UPPERCASE_LETTER through OTHER_LETTER; digits and '_'
    /// give false.
    /// </summary>
    public static bool isLetter(char ch)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(ch))
    {
    return isLetterFld_33.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// 0x1D400 is a letter here, while each of its two surrogate chars gives false in the char
    /// overload.
    /// </summary>
    public static bool isLetter(int codePoint)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(codePoint))
    {
    return isLetterFld_34.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// True when either isLetter or isDigit would be true for ch; '_' and '-' give false.
    /// </summary>
    public static bool isLetterOrDigit(char ch)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(ch))
    {
    return isLetterOrDigitFld_35.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Code-point form; it combines the int overloads of isLetter and isDigit in the same way.
    /// </summary>
    public static bool isLetterOrDigit(int codePoint)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(codePoint))
    {
    return isLetterOrDigitFld_36.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Older name for the char form of isJavaIdentifierStart; both give true for '$' and '_'.
    /// </summary>
    public static bool isJavaLetter(char ch)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(ch))
    {
    return isJavaLetterFld_37.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Older name for the char form of isJavaIdentifierPart.
    /// </summary>
    public static bool isJavaLetterOrDigit(char ch)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(ch))
    {
    return isJavaLetterOrDigitFld_38.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// True for letters, currency symbols such as '$', connecting punctuation such as '_' and
    /// letter numbers; '1' gives false.
    /// </summary>
    public static bool isJavaIdentifierStart(char ch)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(ch))
    {
    return isJavaIdentifierStartFld_39.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Code-point form; it lets supplementary letters start a Java identifier.
    /// </summary>
    public static bool isJavaIdentifierStart(int codePoint)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(codePoint))
    {
    return isJavaIdentifierStartFld_40.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Extends the start set with digits, combining marks and identifier-ignorable characters, so
    /// '1' gives true and '-' false.
    /// </summary>
    public static bool isJavaIdentifierPart(char ch)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(ch))
    {
    return isJavaIdentifierPartFld_41.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Code-point form of isJavaIdentifierPart.
    /// </summary>
    public static bool isJavaIdentifierPart(int codePoint)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(codePoint))
    {
    return isJavaIdentifierPartFld_42.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// True for the control chars 0x00–0x08, 0x0E–0x1B and 0x7F–0x9F and for the FORMAT category.
    /// '\t' and '\n' fall outside those ranges and give false.
    /// </summary>
    public static bool isIdentifierIgnorable(char ch)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(ch))
    {
    return isIdentifierIgnorableFld_47.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Code-point form; supplementary FORMAT characters give true here.
    /// </summary>
    public static bool isIdentifierIgnorable(int codePoint)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(codePoint))
    {
    return isIdentifierIgnorableFld_48.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Returns the value of ch in radix, or -1. digit('7', 8) is 7, digit('8', 8) is -1, digit('z',
    /// 36) is 35 and digit('F', 16) is 15. A radix outside MIN_RADIX..MAX_RADIX gives -1 for every
    /// character.
    /// </summary>
    public static int digit(char ch, int radix)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[2]).Add(ch).Add(radix))
    {
    return digitFld_55.CallInt((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Code-point form of digit, with the same -1 result for a non-digit or an out-of-range radix.
    /// </summary>
    public static int digit(int codePoint, int radix)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[2]).Add(codePoint).Add(radix))
    {
    return digitFld_56.CallInt((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    public static int getNumericValue(char ch)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(ch))
    {
    return getNumericValueFld_57.CallInt((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Code-point form, with the same -1 and -2 results.
    /// </summary>
    public static int getNumericValue(int codePoint)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(codePoint))
    {
    return getNumericValueFld_58.CallInt((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Accepts only the five ASCII chars ' ', '\t', '\n', '\f' and '\r'; Java keeps it for
    /// compatibility and prefers isWhitespace.
    /// </summary>
    public static bool isSpace(char ch)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(ch))
    {
    return isSpaceFld_59.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    public static bool isSpaceChar(char ch)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(ch))
    {
    return isSpaceCharFld_60.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Code-point form of isSpaceChar.
    /// </summary>
    public static bool isSpaceChar(int codePoint)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(codePoint))
    {
    return isSpaceCharFld_61.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    public static bool isWhitespace(char ch)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(ch))
    {
    return isWhitespaceFld_62.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Code-point form of isWhitespace.
    /// </summary>
    public static bool isWhitespace(int codePoint)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(codePoint))
    {
    return isWhitespaceFld_63.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// True for 0x00–0x1F and 0x7F–0x9F, the same chars whose category is CONTROL.
    /// </summary>
    public static bool isISOControl(char ch)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(ch))
    {
    return isISOControlFld_64.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Code-point form; everything above 0x9F gives false, so no supplementary code point counts as
    /// a control character.
    /// </summary>
    public static bool isISOControl(int codePoint)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(codePoint))
    {
    return isISOControlFld_65.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Returns the general category as an int. The category properties are bytes, so a comparison
    /// widens them, for example GetType_Java('A') == UPPERCASE_LETTER.
    /// </summary>
    public static int GetType_Java(char ch)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(ch))
    {
    return GetType_JavaFld_66.CallInt((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Code-point form; for 0x1D400 it reports UPPERCASE_LETTER, while either surrogate half passed
    /// as a char reports SURROGATE.
    /// </summary>
    public static int GetType_Java(int codePoint)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(codePoint))
    {
    return GetType_JavaFld_67.CallInt((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Reported for paragraph breaks such as '\n'; tab gets DIRECTIONALITY_SEGMENT_SEPARATOR
    /// instead.
    /// </summary>
    public static byte DIRECTIONALITY_PARAGRAPH_SEPARATOR {
        get {
            byte rtnVal;
            rtnVal = _cmj_DIRECTIONALITY_PARAGRAPH_SEPARATOR.staticbyteValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// Reported for Arabic-Indic digits, which differ from '0'..'9', for which
    /// DIRECTIONALITY_EUROPEAN_NUMBER is reported.
    /// </summary>
    public static byte DIRECTIONALITY_ARABIC_NUMBER {
        get {
            byte rtnVal;
            rtnVal = _cmj_DIRECTIONALITY_ARABIC_NUMBER.staticbyteValue;
            return rtnVal;
        }
    }

    public static byte MODIFIER_LETTER {
        get {
            byte rtnVal;
            rtnVal = _cmj_MODIFIER_LETTER.staticbyteValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// Category of characters such as the Roman numerals: isDigit gives false for them, although
    /// getNumericValue can give a value.
    /// </summary>
    public static byte LETTER_NUMBER {
        get {
            byte rtnVal;
            rtnVal = _cmj_LETTER_NUMBER.staticbyteValue;
            return rtnVal;
        }
    }

    public static byte DIRECTIONALITY_LEFT_TO_RIGHT_EMBEDDING {
        get {
            byte rtnVal;
            rtnVal = _cmj_DIRECTIONALITY_LEFT_TO_RIGHT_EMBEDDING.staticbyteValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// The category for which isTitleCase is true.
    /// </summary>
    public static byte TITLECASE_LETTER {
        get {
            byte rtnVal;
            rtnVal = _cmj_TITLECASE_LETTER.staticbyteValue;
            return rtnVal;
        }
    }

    public static byte COMBINING_SPACING_MARK {
        get {
            byte rtnVal;
            rtnVal = _cmj_COMBINING_SPACING_MARK.staticbyteValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// Returns a directionality code, for example DIRECTIONALITY_LEFT_TO_RIGHT for 'a' and
    /// DIRECTIONALITY_EUROPEAN_NUMBER for '1'. For a char with no assigned class Java returns
    /// DIRECTIONALITY_UNDEFINED; compare results against the DIRECTIONALITY properties, not against
    /// literal numbers.
    /// </summary>
    public static byte getDirectionality(char ch)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(ch))
    {
    return getDirectionalityFld_69.CallByte((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Code-point form of getDirectionality; it classifies a supplementary character as a whole
    /// instead of each surrogate half.
    /// </summary>
    public static byte getDirectionality(int codePoint)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(codePoint))
    {
    return getDirectionalityFld_70.CallByte((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// True for characters that are drawn mirrored in right-to-left text, such as '(' and '&lt;';
    /// letters give false.
    /// </summary>
    public static bool isMirrored(char ch)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(ch))
    {
    return isMirroredFld_71.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    /// <summary>
    /// Code-point form of isMirrored.
    /// </summary>
    public static bool isMirrored(int codePoint)
    {
    using(var cmjArgs2 = new JavaMethodArguments(new jvalue[1]).Add(codePoint))
    {
    return isMirroredFld_72.CallBool((JavaProxy)null, cmjArgs2);
    } // end: using jmethodArguments cmjArgs2
    }

    public static byte DIRECTIONALITY_NONSPACING_MARK {
        get {
            byte rtnVal;
            rtnVal = _cmj_DIRECTIONALITY_NONSPACING_MARK.staticbyteValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// Reported for ' '; tab gets DIRECTIONALITY_SEGMENT_SEPARATOR instead.
    /// </summary>
    public static byte DIRECTIONALITY_WHITESPACE {
        get {
            byte rtnVal;
            rtnVal = _cmj_DIRECTIONALITY_WHITESPACE.staticbyteValue;
            return rtnVal;
        }
    }

    public static byte DIRECTIONALITY_POP_DIRECTIONAL_FORMAT {
        get {
            byte rtnVal;
            rtnVal = _cmj_DIRECTIONALITY_POP_DIRECTIONAL_FORMAT.staticbyteValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// 0xDFFF, the top of the low-surrogate range; together with MIN_SURROGATE it spans both halves
    /// of a pair.
    /// </summary>
    public static char MAX_SURROGATE {
        get {
            char rtnVal;
            rtnVal = _cmj_MAX_SURROGATE.staticcharValue;
            return rtnVal;
        }
    }

    #endregion

    #region Individually generated class member field(s)

    /// <summary>
    /// 2 in Java; digit and forDigit reject any smaller radix.
    /// </summary>
    public static int MIN_RADIX {
        get {
            int rtnVal;
            rtnVal = _cmj_MIN_RADIX.staticintValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// 36 in Java, ten digits plus 26 letters; digit and forDigit reject any larger radix.
    /// </summary>
    public static int MAX_RADIX {
        get {
            int rtnVal;
            rtnVal = _cmj_MAX_RADIX.staticintValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// Category of code points that the JVM's Unicode data leaves unassigned, where isDefined gives
    /// false.
    /// </summary>
    public static byte UNASSIGNED {
        get {
            byte rtnVal;
            rtnVal = _cmj_UNASSIGNED.staticbyteValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// Category for which isUpperCase gives true on ordinary capitals such as 'A'.
    /// </summary>
    public static byte UPPERCASE_LETTER {
        get {
            byte rtnVal;
            rtnVal = _cmj_UPPERCASE_LETTER.staticbyteValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// Category of ordinary small letters such as 'a'.
    /// </summary>
    public static byte LOWERCASE_LETTER {
        get {
            byte rtnVal;
            rtnVal = _cmj_LOWERCASE_LETTER.staticbyteValue;
            return rtnVal;
        }
    }

    public static byte OTHER_LETTER {
        get {
            byte rtnVal;
            rtnVal = _cmj_OTHER_LETTER.staticbyteValue;
            return rtnVal;
        }
    }

    public static byte OTHER_NUMBER {
        get {
            byte rtnVal;
            rtnVal = _cmj_OTHER_NUMBER.staticbyteValue;
            return rtnVal;
        }
    }

    public static byte SPACE_SEPARATOR {
        get {
            byte rtnVal;
            rtnVal = _cmj_SPACE_SEPARATOR.staticbyteValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// Only U+2028 has this category; '\n' is CONTROL.
    /// </summary>
    public static byte LINE_SEPARATOR {
        get {
            byte rtnVal;
            rtnVal = _cmj_LINE_SEPARATOR.staticbyteValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// Only U+2029 has this category.
    /// </summary>
    public static byte PARAGRAPH_SEPARATOR {
        get {
            byte rtnVal;
            rtnVal = _cmj_PARAGRAPH_SEPARATOR.staticbyteValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// Category of '\n', '\t' and the rest of the ISO control range; isISOControl is true for
    /// exactly these chars.
    /// </summary>
    public static byte CONTROL {
        get {
            byte rtnVal;
            rtnVal = _cmj_CONTROL.staticbyteValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// Category of invisible formatting characters; isIdentifierIgnorable gives true for all of
    /// them.
    /// </summary>
    public static byte FORMAT {
        get {
            byte rtnVal;
            rtnVal = _cmj_FORMAT.staticbyteValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// Category of the characters in the private use blocks; isDefined gives true for them.
    /// </summary>
    public static byte PRIVATE_USE {
        get {
            byte rtnVal;
            rtnVal = _cmj_PRIVATE_USE.staticbyteValue;
            return rtnVal;
        }
    }

    public static byte DASH_PUNCTUATION {
        get {
            byte rtnVal;
            rtnVal = _cmj_DASH_PUNCTUATION.staticbyteValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// Category of opening brackets such as '('.
    /// </summary>
    public static byte START_PUNCTUATION {
        get {
            byte rtnVal;
            rtnVal = _cmj_START_PUNCTUATION.staticbyteValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// Category of closing brackets such as ')'.
    /// </summary>
    public static byte END_PUNCTUATION {
        get {
            byte rtnVal;
            rtnVal = _cmj_END_PUNCTUATION.staticbyteValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// Category of '_' and similar joining characters, which both identifier tests accept.
    /// </summary>
    public static byte CONNECTOR_PUNCTUATION {
        get {
            byte rtnVal;
            rtnVal = _cmj_CONNECTOR_PUNCTUATION.staticbyteValue;
            return rtnVal;
        }
    }

    public static byte OTHER_PUNCTUATION {
        get {
            byte rtnVal;
            rtnVal = _cmj_OTHER_PUNCTUATION.staticbyteValue;
            return rtnVal;
        }
    }

    public static byte OTHER_SYMBOL {
        get {
            byte rtnVal;
            rtnVal = _cmj_OTHER_SYMBOL.staticbyteValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// Category of opening quotation marks such as '«'.
    /// </summary>
    public static byte INITIAL_QUOTE_PUNCTUATION {
        get {
            byte rtnVal;
            rtnVal = _cmj_INITIAL_QUOTE_PUNCTUATION.staticbyteValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// Category of closing quotation marks such as '»'.
    /// </summary>
    public static byte FINAL_QUOTE_PUNCTUATION {
        get {
            byte rtnVal;
            rtnVal = _cmj_FINAL_QUOTE_PUNCTUATION.staticbyteValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// Java declares this as -1 in a byte field. A .NET byte never equals -1, so test
    /// getDirectionality results against this property, not against the literal -1.
    /// </summary>
    public static byte DIRECTIONALITY_UNDEFINED {
        get {
            byte rtnVal;
            rtnVal = _cmj_DIRECTIONALITY_UNDEFINED.staticbyteValue;
            return rtnVal;
        }
    }

    public static byte DIRECTIONALITY_LEFT_TO_RIGHT {
        get {
            byte rtnVal;
            rtnVal = _cmj_DIRECTIONALITY_LEFT_TO_RIGHT.staticbyteValue;
            return rtnVal;
        }
    }

    public static byte DIRECTIONALITY_RIGHT_TO_LEFT_ARABIC {
        get {
            byte rtnVal;
            rtnVal = _cmj_DIRECTIONALITY_RIGHT_TO_LEFT_ARABIC.staticbyteValue;
            return rtnVal;
        }
    }

    public static byte DIRECTIONALITY_EUROPEAN_NUMBER {
        get {
            byte rtnVal;
            rtnVal = _cmj_DIRECTIONALITY_EUROPEAN_NUMBER.staticbyteValue;
            return rtnVal;
        }
    }

    public static byte DIRECTIONALITY_SEGMENT_SEPARATOR {
        get {
            byte rtnVal;
            rtnVal = _cmj_DIRECTIONALITY_SEGMENT_SEPARATOR.staticbyteValue;
            return rtnVal;
        }
    }

    public static byte DIRECTIONALITY_OTHER_NEUTRALS {
        get {
            byte rtnVal;
            rtnVal = _cmj_DIRECTIONALITY_OTHER_NEUTRALS.staticbyteValue;
            return rtnVal;
        }
    }

    public static byte DIRECTIONALITY_RIGHT_TO_LEFT_OVERRIDE {
        get {
            byte rtnVal;
            rtnVal = _cmj_DIRECTIONALITY_RIGHT_TO_LEFT_OVERRIDE.staticbyteValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// 0xD800, the lowest high surrogate.
    /// </summary>
    public static char MIN_HIGH_SURROGATE {
        get {
            char rtnVal;
            rtnVal = _cmj_MIN_HIGH_SURROGATE.staticcharValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// 0xDBFF, the highest high surrogate.
    /// </summary>
    public static char MAX_HIGH_SURROGATE {
        get {
            char rtnVal;
            rtnVal = _cmj_MAX_HIGH_SURROGATE.staticcharValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// 0xDC00, the lowest low surrogate.
    /// </summary>
    public static char MIN_LOW_SURROGATE {
        get {
            char rtnVal;
            rtnVal = _cmj_MIN_LOW_SURROGATE.staticcharValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// 0xDFFF, the highest low surrogate.
    /// </summary>
    public static char MAX_LOW_SURROGATE {
        get {
            char rtnVal;
            rtnVal = _cmj_MAX_LOW_SURROGATE.staticcharValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// 0xD800, the lowest surrogate of either kind.
    /// </summary>
    public static char MIN_SURROGATE {
        get {
            char rtnVal;
            rtnVal = _cmj_MIN_SURROGATE.staticcharValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// 0, the lowest valid code point.
    /// </summary>
    public static int MIN_CODE_POINT {
        get {
            int rtnVal;
            rtnVal = _cmj_MIN_CODE_POINT.staticintValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// 0x10FFFF, the highest valid code point; isValidCodePoint gives false for anything above it.
    /// </summary>
    public static int MAX_CODE_POINT {
        get {
            int rtnVal;
            rtnVal = _cmj_MAX_CODE_POINT.staticintValue;
            return rtnVal;
        }
    }

    /// <summary>
    /// 16, the number of bits in a Java char.
    /// </summary>
    public static int SIZE {
        get {
            int rtnVal;
            rtnVal = _cmj_SIZE.staticintValue;
            return rtnVal;
        }
    }

    #endregion


    /// <summary>
    /// Proxy for Java's Character.Subset, the parent of UnicodeBlock. It is not sealed, so
    /// UnicodeBlock can derive from it.
    /// </summary>
    [JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.lang.Character$Subset")]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    [Guid("2f372c5c-4e4b-4734-9a52-ff2784a96fba")]
    public class Subset
    : java.lang.Object
    {
        /// <summary>
        /// Registered on its own, apart from Character's class handle; Subset declares no Java
        /// methods, so no other handles are created against it.
        /// </summary>
        private static JavaClass _cmj_theClass;

        static Subset()
        {
            _cmj_theClass = JavaClass.RegisterClass("java/lang/Character$Subset", typeof(Character.Subset));
        }

        #region Constructors and system methods

        /// <summary>
        /// Wraps an existing reference; Subset offers no way to create a new Java object from .NET.
        /// </summary>
        public Subset(JNIHandle jobj) 
        : base(jobj) 
        {
        }

        #endregion

    } // auto-generated class Character.Subset


    /// <summary>
    /// Proxy for Java Unicode blocks. Its static properties return the named blocks, and of and
    /// forName look blocks up.
    /// </summary>
    [JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612", JavaName="java.lang.Character$UnicodeBlock")]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    [Guid("33a2c38c-4e4b-4734-9a52-ff2784a96fba")]
    public sealed class UnicodeBlock
    : Character.Subset
    {
        #region Java class, method and field handles

        /// <summary>
        /// The registered Java class for UnicodeBlock, which every handle below is created against.
        /// </summary>
        private static JavaClass _cmj_theClass;
        /// <summary>
        /// ofFld_0 takes a char and ofFld_1 an int code point; both return a UnicodeBlock
        /// reference.
        /// </summary>
        private static JavaMethod ofFld_0;
        private static JavaMethod ofFld_1;
        /// <summary>
        /// Handle for the static forName lookup, which takes a Java String.
        /// </summary>
        private static JavaMethod forNameFld_2;
        /// <summary>
        /// One field handle per named block, each typed Character.UnicodeBlock with an object
        /// descriptor.
        /// </summary>
        private static JavaField _cmj_BASIC_LATIN;
        private static JavaField _cmj_LATIN_1_SUPPLEMENT;
        private static JavaField _cmj_LATIN_EXTENDED_A;
        private static JavaField _cmj_LATIN_EXTENDED_B;
        private static JavaField _cmj_IPA_EXTENSIONS;
        private static JavaField _cmj_SPACING_MODIFIER_LETTERS;
        private static JavaField _cmj_COMBINING_DIACRITICAL_MARKS;
        private static JavaField _cmj_GREEK;
        private static JavaField _cmj_CYRILLIC;
        private static JavaField _cmj_ARMENIAN;
        private static JavaField _cmj_HEBREW;
        private static JavaField _cmj_ARABIC;
        private static JavaField _cmj_DEVANAGARI;
        private static JavaField _cmj_BENGALI;
        private static JavaField _cmj_GURMUKHI;
        private static JavaField _cmj_GUJARATI;
        private static JavaField _cmj_ORIYA;
        private static JavaField _cmj_TAMIL;
        private static JavaField _cmj_TELUGU;
        private static JavaField _cmj_KANNADA;
        private static JavaField _cmj_MALAYALAM;
        private static JavaField _cmj_THAI;
        private static JavaField _cmj_LAO;
        private static JavaField _cmj_TIBETAN;
        private static JavaField _cmj_GEORGIAN;
        private static JavaField _cmj_HANGUL_JAMO;
        private static JavaField _cmj_LATIN_EXTENDED_ADDITIONAL;
        private static JavaField _cmj_GREEK_EXTENDED;
        private static JavaField _cmj_GENERAL_PUNCTUATION;
        private static JavaField _cmj_SUPERSCRIPTS_AND_SUBSCRIPTS;
        private static JavaField _cmj_CURRENCY_SYMBOLS;
        private static JavaField _cmj_COMBINING_MARKS_FOR_SYMBOLS;
        private static JavaField _cmj_LETTERLIKE_SYMBOLS;
        private static JavaField _cmj_NUMBER_FORMS;
        private static JavaField _cmj_ARROWS;
        private static JavaField _cmj_MATHEMATICAL_OPERATORS;
        private static JavaField _cmj_MISCELLANEOUS_TECHNICAL;
        private static JavaField _cmj_CONTROL_PICTURES;
        private static JavaField _cmj_OPTICAL_CHARACTER_RECOGNITION;
        private static JavaField _cmj_ENCLOSED_ALPHANUMERICS;
        private static JavaField _cmj_BOX_DRAWING;
        private static JavaField _cmj_BLOCK_ELEMENTS;
        private static JavaField _cmj_GEOMETRIC_SHAPES;
        private static JavaField _cmj_MISCELLANEOUS_SYMBOLS;
        private static JavaField _cmj_DINGBATS;
        private static JavaField _cmj_CJK_SYMBOLS_AND_PUNCTUATION;
        private static JavaField _cmj_HIRAGANA;
        private static JavaField _cmj_KATAKANA;
        private static JavaField _cmj_BOPOMOFO;
        private static JavaField _cmj_HANGUL_COMPATIBILITY_JAMO;
        private static JavaField _cmj_KANBUN;
        private static JavaField _cmj_ENCLOSED_CJK_LETTERS_AND_MONTHS;
        private static JavaField _cmj_CJK_COMPATIBILITY;
        private static JavaField _cmj_CJK_UNIFIED_IDEOGRAPHS;
        private static JavaField _cmj_HANGUL_SYLLABLES;
        private static JavaField _cmj_PRIVATE_USE_AREA;
        private static JavaField _cmj_CJK_COMPATIBILITY_IDEOGRAPHS;
        private static JavaField _cmj_ALPHABETIC_PRESENTATION_FORMS;
        private static JavaField _cmj_ARABIC_PRESENTATION_FORMS_A;
        private static JavaField _cmj_COMBINING_HALF_MARKS;
        private static JavaField _cmj_CJK_COMPATIBILITY_FORMS;
        private static JavaField _cmj_SMALL_FORM_VARIANTS;
        private static JavaField _cmj_ARABIC_PRESENTATION_FORMS_B;
        private static JavaField _cmj_HALFWIDTH_AND_FULLWIDTH_FORMS;
        private static JavaField _cmj_SPECIALS;
        private static JavaField _cmj_SURROGATES_AREA;
        private static JavaField _cmj_SYRIAC;
        private static JavaField _cmj_THAANA;
        private static JavaField _cmj_SINHALA;
        private static JavaField _cmj_MYANMAR;
        private static JavaField _cmj_ETHIOPIC;
        private static JavaField _cmj_CHEROKEE;
        private static JavaField _cmj_UNIFIED_CANADIAN_ABORIGINAL_SYLLABICS;
        private static JavaField _cmj_OGHAM;
        private static JavaField _cmj_RUNIC;
        private static JavaField _cmj_KHMER;
        private static JavaField _cmj_MONGOLIAN;
        private static JavaField _cmj_BRAILLE_PATTERNS;
        private static JavaField _cmj_CJK_RADICALS_SUPPLEMENT;
        private static JavaField _cmj_KANGXI_RADICALS;
        private static JavaField _cmj_IDEOGRAPHIC_DESCRIPTION_CHARACTERS;
        private static JavaField _cmj_BOPOMOFO_EXTENDED;
        private static JavaField _cmj_CJK_UNIFIED_IDEOGRAPHS_EXTENSION_A;
        private static JavaField _cmj_YI_SYLLABLES;
        private static JavaField _cmj_YI_RADICALS;
        private static JavaField _cmj_CYRILLIC_SUPPLEMENTARY;
        private static JavaField _cmj_TAGALOG;
        private static JavaField _cmj_HANUNOO;
        private static JavaField _cmj_BUHID;
        private static JavaField _cmj_TAGBANWA;
        private static JavaField _cmj_LIMBU;
        private static JavaField _cmj_TAI_LE;
        private static JavaField _cmj_KHMER_SYMBOLS;
        private static JavaField _cmj_PHONETIC_EXTENSIONS;
        private static JavaField _cmj_MISCELLANEOUS_MATHEMATICAL_SYMBOLS_A;
        private static JavaField _cmj_SUPPLEMENTAL_ARROWS_A;
        private static JavaField _cmj_SUPPLEMENTAL_ARROWS_B;
        private static JavaField _cmj_MISCELLANEOUS_MATHEMATICAL_SYMBOLS_B;
        private static JavaField _cmj_SUPPLEMENTAL_MATHEMATICAL_OPERATORS;
        private static JavaField _cmj_MISCELLANEOUS_SYMBOLS_AND_ARROWS;
        private static JavaField _cmj_KATAKANA_PHONETIC_EXTENSIONS;
        private static JavaField _cmj_YIJING_HEXAGRAM_SYMBOLS;
        private static JavaField _cmj_VARIATION_SELECTORS;
        private static JavaField _cmj_LINEAR_B_SYLLABARY;
        private static JavaField _cmj_LINEAR_B_IDEOGRAMS;
        private static JavaField _cmj_AEGEAN_NUMBERS;
        private static JavaField _cmj_OLD_ITALIC;
        private static JavaField _cmj_GOTHIC;
        private static JavaField _cmj_UGARITIC;
        private static JavaField _cmj_DESERET;
        private static JavaField _cmj_SHAVIAN;
        private static JavaField _cmj_OSMANYA;
        private static JavaField _cmj_CYPRIOT_SYLLABARY;
        private static JavaField _cmj_BYZANTINE_MUSICAL_SYMBOLS;
        private static JavaField _cmj_MUSICAL_SYMBOLS;
        private static JavaField _cmj_TAI_XUAN_JING_SYMBOLS;
        private static JavaField _cmj_MATHEMATICAL_ALPHANUMERIC_SYMBOLS;
        private static JavaField _cmj_CJK_UNIFIED_IDEOGRAPHS_EXTENSION_B;
        private static JavaField _cmj_CJK_COMPATIBILITY_IDEOGRAPHS_SUPPLEMENT;
        private static JavaField _cmj_TAGS;
        private static JavaField _cmj_VARIATION_SELECTORS_SUPPLEMENT;
        private static JavaField _cmj_SUPPLEMENTARY_PRIVATE_USE_AREA_A;
        private static JavaField _cmj_SUPPLEMENTARY_PRIVATE_USE_AREA_B;
        private static JavaField _cmj_HIGH_SURROGATES;
        private static JavaField _cmj_HIGH_PRIVATE_USE_SURROGATES;
        private static JavaField _cmj_LOW_SURROGATES;

        /// <summary>
        /// Follows the same order rule as Character's static constructor: register the class first,
        /// then create the handles against it.
        /// </summary>
        static UnicodeBlock()
        {
            _cmj_theClass = JavaClass.RegisterClass("java/lang/Character$UnicodeBlock", typeof(Character.UnicodeBlock));
            ofFld_0 = new JavaMethod(_cmj_theClass, typeof(Character.UnicodeBlock), "of", "(C)Ljava/lang/Character$UnicodeBlock;", true, false);
            ofFld_1 = new JavaMethod(_cmj_theClass, typeof(Character.UnicodeBlock), "of", "(I)Ljava/lang/Character$UnicodeBlock;", true, false);
            // forName's descriptor names java.lang.String, so the .NET string argument goes
            // through Add's object overload.
            forNameFld_2 = new JavaMethod(_cmj_theClass, typeof(Character.UnicodeBlock), "forName", "(Ljava/lang/String;)Ljava/lang/Character$UnicodeBlock;", true, false);
            // The block fields have object descriptors, so their properties read staticobjectValue
            // and cast the result.
            _cmj_BASIC_LATIN = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "BASIC_LATIN", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_LATIN_1_SUPPLEMENT = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "LATIN_1_SUPPLEMENT", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_LATIN_EXTENDED_A = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "LATIN_EXTENDED_A", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_LATIN_EXTENDED_B = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "LATIN_EXTENDED_B", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_IPA_EXTENSIONS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "IPA_EXTENSIONS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_SPACING_MODIFIER_LETTERS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "SPACING_MODIFIER_LETTERS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_COMBINING_DIACRITICAL_MARKS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "COMBINING_DIACRITICAL_MARKS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_GREEK = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "GREEK", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_CYRILLIC = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "CYRILLIC", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_ARMENIAN = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "ARMENIAN", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_HEBREW = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "HEBREW", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_ARABIC = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "ARABIC", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_DEVANAGARI = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "DEVANAGARI", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_BENGALI = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "BENGALI", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_GURMUKHI = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "GURMUKHI", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_GUJARATI = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "GUJARATI", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_ORIYA = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "ORIYA", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_TAMIL = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "TAMIL", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_TELUGU = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "TELUGU", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_KANNADA = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "KANNADA", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_MALAYALAM = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "MALAYALAM", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_THAI = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "THAI", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_LAO = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "LAO", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_TIBETAN = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "TIBETAN", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_GEORGIAN = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "GEORGIAN", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_HANGUL_JAMO = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "HANGUL_JAMO", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_LATIN_EXTENDED_ADDITIONAL = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "LATIN_EXTENDED_ADDITIONAL", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_GREEK_EXTENDED = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "GREEK_EXTENDED", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_GENERAL_PUNCTUATION = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "GENERAL_PUNCTUATION", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_SUPERSCRIPTS_AND_SUBSCRIPTS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "SUPERSCRIPTS_AND_SUBSCRIPTS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_CURRENCY_SYMBOLS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "CURRENCY_SYMBOLS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_COMBINING_MARKS_FOR_SYMBOLS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "COMBINING_MARKS_FOR_SYMBOLS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_LETTERLIKE_SYMBOLS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "LETTERLIKE_SYMBOLS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_NUMBER_FORMS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "NUMBER_FORMS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_ARROWS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "ARROWS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_MATHEMATICAL_OPERATORS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "MATHEMATICAL_OPERATORS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_MISCELLANEOUS_TECHNICAL = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "MISCELLANEOUS_TECHNICAL", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_CONTROL_PICTURES = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "CONTROL_PICTURES", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_OPTICAL_CHARACTER_RECOGNITION = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "OPTICAL_CHARACTER_RECOGNITION", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_ENCLOSED_ALPHANUMERICS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "ENCLOSED_ALPHANUMERICS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_BOX_DRAWING = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "BOX_DRAWING", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_BLOCK_ELEMENTS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "BLOCK_ELEMENTS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_GEOMETRIC_SHAPES = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "GEOMETRIC_SHAPES", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_MISCELLANEOUS_SYMBOLS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "MISCELLANEOUS_SYMBOLS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_DINGBATS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "DINGBATS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_CJK_SYMBOLS_AND_PUNCTUATION = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "CJK_SYMBOLS_AND_PUNCTUATION", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_HIRAGANA = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "HIRAGANA", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_KATAKANA = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "KATAKANA", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_BOPOMOFO = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "BOPOMOFO", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_HANGUL_COMPATIBILITY_JAMO = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "HANGUL_COMPATIBILITY_JAMO", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_KANBUN = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "KANBUN", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_ENCLOSED_CJK_LETTERS_AND_MONTHS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "ENCLOSED_CJK_LETTERS_AND_MONTHS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_CJK_COMPATIBILITY = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "CJK_COMPATIBILITY", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_CJK_UNIFIED_IDEOGRAPHS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "CJK_UNIFIED_IDEOGRAPHS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_HANGUL_SYLLABLES = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "HANGUL_SYLLABLES", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_PRIVATE_USE_AREA = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "PRIVATE_USE_AREA", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_CJK_COMPATIBILITY_IDEOGRAPHS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "CJK_COMPATIBILITY_IDEOGRAPHS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_ALPHABETIC_PRESENTATION_FORMS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "ALPHABETIC_PRESENTATION_FORMS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_ARABIC_PRESENTATION_FORMS_A = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "ARABIC_PRESENTATION_FORMS_A", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_COMBINING_HALF_MARKS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "COMBINING_HALF_MARKS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_CJK_COMPATIBILITY_FORMS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "CJK_COMPATIBILITY_FORMS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_SMALL_FORM_VARIANTS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "SMALL_FORM_VARIANTS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_ARABIC_PRESENTATION_FORMS_B = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "ARABIC_PRESENTATION_FORMS_B", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_HALFWIDTH_AND_FULLWIDTH_FORMS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "HALFWIDTH_AND_FULLWIDTH_FORMS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_SPECIALS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "SPECIALS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_SURROGATES_AREA = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "SURROGATES_AREA", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_SYRIAC = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "SYRIAC", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_THAANA = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "THAANA", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_SINHALA = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "SINHALA", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_MYANMAR = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "MYANMAR", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_ETHIOPIC = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "ETHIOPIC", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_CHEROKEE = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "CHEROKEE", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_UNIFIED_CANADIAN_ABORIGINAL_SYLLABICS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "UNIFIED_CANADIAN_ABORIGINAL_SYLLABICS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_OGHAM = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "OGHAM", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_RUNIC = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "RUNIC", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_KHMER = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "KHMER", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_MONGOLIAN = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "MONGOLIAN", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_BRAILLE_PATTERNS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "BRAILLE_PATTERNS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_CJK_RADICALS_SUPPLEMENT = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "CJK_RADICALS_SUPPLEMENT", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_KANGXI_RADICALS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "KANGXI_RADICALS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_IDEOGRAPHIC_DESCRIPTION_CHARACTERS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "IDEOGRAPHIC_DESCRIPTION_CHARACTERS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_BOPOMOFO_EXTENDED = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "BOPOMOFO_EXTENDED", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_CJK_UNIFIED_IDEOGRAPHS_EXTENSION_A = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "CJK_UNIFIED_IDEOGRAPHS_EXTENSION_A", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_YI_SYLLABLES = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "YI_SYLLABLES", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_YI_RADICALS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "YI_RADICALS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_CYRILLIC_SUPPLEMENTARY = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "CYRILLIC_SUPPLEMENTARY", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_TAGALOG = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "TAGALOG", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_HANUNOO = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "HANUNOO", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_BUHID = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "BUHID", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_TAGBANWA = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "TAGBANWA", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_LIMBU = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "LIMBU", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_TAI_LE = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "TAI_LE", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_KHMER_SYMBOLS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "KHMER_SYMBOLS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_PHONETIC_EXTENSIONS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "PHONETIC_EXTENSIONS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_MISCELLANEOUS_MATHEMATICAL_SYMBOLS_A = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "MISCELLANEOUS_MATHEMATICAL_SYMBOLS_A", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_SUPPLEMENTAL_ARROWS_A = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "SUPPLEMENTAL_ARROWS_A", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_SUPPLEMENTAL_ARROWS_B = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "SUPPLEMENTAL_ARROWS_B", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_MISCELLANEOUS_MATHEMATICAL_SYMBOLS_B = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "MISCELLANEOUS_MATHEMATICAL_SYMBOLS_B", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_SUPPLEMENTAL_MATHEMATICAL_OPERATORS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "SUPPLEMENTAL_MATHEMATICAL_OPERATORS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_MISCELLANEOUS_SYMBOLS_AND_ARROWS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "MISCELLANEOUS_SYMBOLS_AND_ARROWS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_KATAKANA_PHONETIC_EXTENSIONS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "KATAKANA_PHONETIC_EXTENSIONS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_YIJING_HEXAGRAM_SYMBOLS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "YIJING_HEXAGRAM_SYMBOLS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_VARIATION_SELECTORS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "VARIATION_SELECTORS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_LINEAR_B_SYLLABARY = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "LINEAR_B_SYLLABARY", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_LINEAR_B_IDEOGRAMS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "LINEAR_B_IDEOGRAMS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_AEGEAN_NUMBERS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "AEGEAN_NUMBERS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_OLD_ITALIC = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "OLD_ITALIC", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_GOTHIC = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "GOTHIC", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_UGARITIC = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "UGARITIC", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_DESERET = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "DESERET", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_SHAVIAN = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "SHAVIAN", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_OSMANYA = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "OSMANYA", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_CYPRIOT_SYLLABARY = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "CYPRIOT_SYLLABARY", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_BYZANTINE_MUSICAL_SYMBOLS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "BYZANTINE_MUSICAL_SYMBOLS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_MUSICAL_SYMBOLS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "MUSICAL_SYMBOLS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_TAI_XUAN_JING_SYMBOLS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "TAI_XUAN_JING_SYMBOLS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_MATHEMATICAL_ALPHANUMERIC_SYMBOLS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "MATHEMATICAL_ALPHANUMERIC_SYMBOLS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_CJK_UNIFIED_IDEOGRAPHS_EXTENSION_B = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "CJK_UNIFIED_IDEOGRAPHS_EXTENSION_B", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_CJK_COMPATIBILITY_IDEOGRAPHS_SUPPLEMENT = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "CJK_COMPATIBILITY_IDEOGRAPHS_SUPPLEMENT", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_TAGS = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "TAGS", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_VARIATION_SELECTORS_SUPPLEMENT = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "VARIATION_SELECTORS_SUPPLEMENT", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_SUPPLEMENTARY_PRIVATE_USE_AREA_A = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "SUPPLEMENTARY_PRIVATE_USE_AREA_A", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_SUPPLEMENTARY_PRIVATE_USE_AREA_B = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "SUPPLEMENTARY_PRIVATE_USE_AREA_B", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_HIGH_SURROGATES = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "HIGH_SURROGATES", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_HIGH_PRIVATE_USE_SURROGATES = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "HIGH_PRIVATE_USE_SURROGATES", "Ljava/lang/Character$UnicodeBlock;", true, true);
            _cmj_LOW_SURROGATES = new JavaField(_cmj_theClass, typeof(Character.UnicodeBlock), "LOW_SURROGATES", "Ljava/lang/Character$UnicodeBlock;", true, true);
        }

        #endregion

        #region Constructors and instance methods

        /// <summary>
        /// Wraps an existing Java UnicodeBlock reference; of, forName and the array indexer all
        /// build proxies through this constructor.
        /// </summary>
        public UnicodeBlock(JNIHandle jobj) 
        : base(jobj) 
        {
        }

        #endregion

        #region Individually generated method(s)

        /// <summary>
        /// Returns the block that contains c, or null when Java reports none; for example of('A')
        /// gives the BASIC_LATIN block. On the leaf branch each call builds a new proxy, so
        /// ReferenceEquals between two results is false even for the same Java block.
        /// </summary>
        public static Character.UnicodeBlock of(char c)
        {
        using(var cmjArgs0 = new JavaMethodArguments(new jvalue[1]).Add(c))
        {
            JavaMethod cmjJMethod2 = ofFld_0;
            if (cmjJMethod2.IsLeafType)
            {
                long cmjTRtnVal3 = (long)(IntPtr)cmjJMethod2.CallObject((JavaProxy)null, cmjArgs0);
                // A zero reference means Java found no block for c, so null is returned instead of
                // a proxy around nothing.
                if (cmjTRtnVal3 == 0L) return null;
                return new Character.UnicodeBlock(new JNIHandle(cmjTRtnVal3));
            }
            else
            {
                return (Character.UnicodeBlock)cmjJMethod2.CallObject((JavaProxy)null, typeof(Character.UnicodeBlock), false, cmjArgs0);
            }
        } // end: using cmjArgs0
        }

        /// <summary>
        /// Also reaches supplementary blocks; for example 0x1D400 lies in
        /// MATHEMATICAL_ALPHANUMERIC_SYMBOLS. Java throws IllegalArgumentException for a value that
        /// isValidCodePoint would reject.
        /// </summary>
        public static Character.UnicodeBlock of(int codePoint)
        {
        using(var cmjArgs0 = new JavaMethodArguments(new jvalue[1]).Add(codePoint))
        {
            JavaMethod cmjJMethod2 = ofFld_1;
            if (cmjJMethod2.IsLeafType)
            {
                long cmjTRtnVal3 = (long)(IntPtr)cmjJMethod2.CallObject((JavaProxy)null, cmjArgs0);
                if (cmjTRtnVal3 == 0L) return null;
                return new Character.UnicodeBlock(new JNIHandle(cmjTRtnVal3));
            }
            else
            {
                return (Character.UnicodeBlock)cmjJMethod2.CallObject((JavaProxy)null, typeof(Character.UnicodeBlock), false, cmjArgs0);
            }
        } // end: using cmjArgs0
        }

        /// <summary>
        /// Looks a block up by name, ignoring case, and accepts either the Unicode block name or
        /// the constant name, for example "Basic Latin" or "BASIC_LATIN". An unknown name makes
        /// Java throw IllegalArgumentException, so a missing block shows up as an exception rather
        /// than as null.
        /// </summary>
        public static Character.UnicodeBlock forName(string blockName)
        {
        using(var cmjArgs0 = new JavaMethodArguments(new jvalue[1]).Add((object)blockName))
        {
            JavaMethod cmjJMethod2 = forNameFld_2;
            if (cmjJMethod2.IsLeafType)
            {
                long cmjTRtnVal3 = (long)(IntPtr)cmjJMethod2.CallObject((JavaProxy)null, cmjArgs0);
                if (cmjTRtnVal3 == 0L) return null;
                return new Character.UnicodeBlock(new JNIHandle(cmjTRtnVal3));
            }
            else
            {
                return (Character.UnicodeBlock)cmjJMethod2.CallObject((JavaProxy)null, typeof(Character.UnicodeBlock), false, cmjArgs0);
            }
        } // end: using cmjArgs0
        }

        #endregion

        #region Class member properties

        /// <summary>
        /// Block 0x0000–0x007F, which of returns for ASCII characters. Like every block property,
        /// the getter casts the object read from the field handle and keeps no copy of its own.
        /// </summary>
        public static Character.UnicodeBlock BASIC_LATIN {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_BASIC_LATIN.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock LATIN_1_SUPPLEMENT {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_LATIN_1_SUPPLEMENT.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock LATIN_EXTENDED_A {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_LATIN_EXTENDED_A.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock LATIN_EXTENDED_B {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_LATIN_EXTENDED_B.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock IPA_EXTENSIONS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_IPA_EXTENSIONS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock SPACING_MODIFIER_LETTERS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_SPACING_MODIFIER_LETTERS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock COMBINING_DIACRITICAL_MARKS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_COMBINING_DIACRITICAL_MARKS.staticobjectValue;
                return rtnVal;
            }
        }

        /// <summary>
        /// Java's name for the Greek and Coptic block; the later Greek letters with accents lie in
        /// GREEK_EXTENDED.
        /// </summary>
        public static Character.UnicodeBlock GREEK {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_GREEK.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock CYRILLIC {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_CYRILLIC.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock ARMENIAN {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_ARMENIAN.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock HEBREW {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_HEBREW.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock ARABIC {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_ARABIC.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock DEVANAGARI {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_DEVANAGARI.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock BENGALI {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_BENGALI.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock GURMUKHI {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_GURMUKHI.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock GUJARATI {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_GUJARATI.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock ORIYA {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_ORIYA.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock TAMIL {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_TAMIL.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock TELUGU {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_TELUGU.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock KANNADA {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_KANNADA.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock MALAYALAM {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_MALAYALAM.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock THAI {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_THAI.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock LAO {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_LAO.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock TIBETAN {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_TIBETAN.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock GEORGIAN {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_GEORGIAN.staticobjectValue;
                return rtnVal;
            }
        }

        /// <summary>
        /// Hangul letters used to build syllables; the precomposed syllables are in
        /// HANGUL_SYLLABLES, and the standalone forms in HANGUL_COMPATIBILITY_JAMO.
        /// </summary>
        public static Character.UnicodeBlock HANGUL_JAMO {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_HANGUL_JAMO.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock LATIN_EXTENDED_ADDITIONAL {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_LATIN_EXTENDED_ADDITIONAL.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock GREEK_EXTENDED {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_GREEK_EXTENDED.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock GENERAL_PUNCTUATION {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_GENERAL_PUNCTUATION.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock SUPERSCRIPTS_AND_SUBSCRIPTS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_SUPERSCRIPTS_AND_SUBSCRIPTS.staticobjectValue;
                return rtnVal;
            }
        }

        /// <summary>
        /// Block for most currency signs, starting at 0x20A0. '$' lies in BASIC_LATIN, so this
        /// block test and the CURRENCY_SYMBOL category test give different answers for it.
        /// </summary>
        public static Character.UnicodeBlock CURRENCY_SYMBOLS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_CURRENCY_SYMBOLS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock COMBINING_MARKS_FOR_SYMBOLS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_COMBINING_MARKS_FOR_SYMBOLS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock LETTERLIKE_SYMBOLS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_LETTERLIKE_SYMBOLS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock NUMBER_FORMS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_NUMBER_FORMS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock ARROWS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_ARROWS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock MATHEMATICAL_OPERATORS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_MATHEMATICAL_OPERATORS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock MISCELLANEOUS_TECHNICAL {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_MISCELLANEOUS_TECHNICAL.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock CONTROL_PICTURES {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_CONTROL_PICTURES.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock OPTICAL_CHARACTER_RECOGNITION {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_OPTICAL_CHARACTER_RECOGNITION.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock ENCLOSED_ALPHANUMERICS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_ENCLOSED_ALPHANUMERICS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock BOX_DRAWING {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_BOX_DRAWING.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock BLOCK_ELEMENTS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_BLOCK_ELEMENTS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock GEOMETRIC_SHAPES {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_GEOMETRIC_SHAPES.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock MISCELLANEOUS_SYMBOLS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_MISCELLANEOUS_SYMBOLS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock DINGBATS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_DINGBATS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock CJK_SYMBOLS_AND_PUNCTUATION {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_CJK_SYMBOLS_AND_PUNCTUATION.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock HIRAGANA {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_HIRAGANA.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock KATAKANA {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_KATAKANA.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock BOPOMOFO {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_BOPOMOFO.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock HANGUL_COMPATIBILITY_JAMO {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_HANGUL_COMPATIBILITY_JAMO.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock KANBUN {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_KANBUN.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock ENCLOSED_CJK_LETTERS_AND_MONTHS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_ENCLOSED_CJK_LETTERS_AND_MONTHS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock CJK_COMPATIBILITY {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_CJK_COMPATIBILITY.staticobjectValue;
                return rtnVal;
            }
        }

        /// <summary>
        /// The main Han block; ideographs outside it fall into the extension blocks, such as
        /// EXTENSION_B from 0x20000.
        /// </summary>
        public static Character.UnicodeBlock CJK_UNIFIED_IDEOGRAPHS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_CJK_UNIFIED_IDEOGRAPHS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock HANGUL_SYLLABLES {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_HANGUL_SYLLABLES.staticobjectValue;
                return rtnVal;
            }
        }

        /// <summary>
        /// Block 0xE000–0xF8FF; GetType_Java reports PRIVATE_USE for its characters.
        /// </summary>
        public static Character.UnicodeBlock PRIVATE_USE_AREA {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_PRIVATE_USE_AREA.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock CJK_COMPATIBILITY_IDEOGRAPHS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_CJK_COMPATIBILITY_IDEOGRAPHS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock ALPHABETIC_PRESENTATION_FORMS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_ALPHABETIC_PRESENTATION_FORMS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock ARABIC_PRESENTATION_FORMS_A {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_ARABIC_PRESENTATION_FORMS_A.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock COMBINING_HALF_MARKS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_COMBINING_HALF_MARKS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock CJK_COMPATIBILITY_FORMS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_CJK_COMPATIBILITY_FORMS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock SMALL_FORM_VARIANTS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_SMALL_FORM_VARIANTS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock ARABIC_PRESENTATION_FORMS_B {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_ARABIC_PRESENTATION_FORMS_B.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock HALFWIDTH_AND_FULLWIDTH_FORMS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_HALFWIDTH_AND_FULLWIDTH_FORMS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock SPECIALS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_SPECIALS.staticobjectValue;
                return rtnVal;
            }
        }

        /// <summary>
        /// Older block that covers the whole surrogate range. of and forName return the three
        /// separate surrogate blocks instead, so their results never match this value.
        /// </summary>
        public static Character.UnicodeBlock SURROGATES_AREA {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_SURROGATES_AREA.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock SYRIAC {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_SYRIAC.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock THAANA {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_THAANA.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock SINHALA {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_SINHALA.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock MYANMAR {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_MYANMAR.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock ETHIOPIC {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_ETHIOPIC.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock CHEROKEE {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_CHEROKEE.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock UNIFIED_CANADIAN_ABORIGINAL_SYLLABICS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_UNIFIED_CANADIAN_ABORIGINAL_SYLLABICS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock OGHAM {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_OGHAM.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock RUNIC {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_RUNIC.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock KHMER {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_KHMER.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock MONGOLIAN {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_MONGOLIAN.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock BRAILLE_PATTERNS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_BRAILLE_PATTERNS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock CJK_RADICALS_SUPPLEMENT {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_CJK_RADICALS_SUPPLEMENT.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock KANGXI_RADICALS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_KANGXI_RADICALS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock IDEOGRAPHIC_DESCRIPTION_CHARACTERS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_IDEOGRAPHIC_DESCRIPTION_CHARACTERS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock BOPOMOFO_EXTENDED {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_BOPOMOFO_EXTENDED.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock CJK_UNIFIED_IDEOGRAPHS_EXTENSION_A {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_CJK_UNIFIED_IDEOGRAPHS_EXTENSION_A.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock YI_SYLLABLES {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_YI_SYLLABLES.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock YI_RADICALS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_YI_RADICALS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock CYRILLIC_SUPPLEMENTARY {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_CYRILLIC_SUPPLEMENTARY.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock TAGALOG {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_TAGALOG.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock HANUNOO {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_HANUNOO.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock BUHID {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_BUHID.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock TAGBANWA {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_TAGBANWA.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock LIMBU {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_LIMBU.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock TAI_LE {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_TAI_LE.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock KHMER_SYMBOLS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_KHMER_SYMBOLS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock PHONETIC_EXTENSIONS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_PHONETIC_EXTENSIONS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock MISCELLANEOUS_MATHEMATICAL_SYMBOLS_A {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_MISCELLANEOUS_MATHEMATICAL_SYMBOLS_A.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock SUPPLEMENTAL_ARROWS_A {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_SUPPLEMENTAL_ARROWS_A.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock SUPPLEMENTAL_ARROWS_B {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_SUPPLEMENTAL_ARROWS_B.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock MISCELLANEOUS_MATHEMATICAL_SYMBOLS_B {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_MISCELLANEOUS_MATHEMATICAL_SYMBOLS_B.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock SUPPLEMENTAL_MATHEMATICAL_OPERATORS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_SUPPLEMENTAL_MATHEMATICAL_OPERATORS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock MISCELLANEOUS_SYMBOLS_AND_ARROWS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_MISCELLANEOUS_SYMBOLS_AND_ARROWS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock KATAKANA_PHONETIC_EXTENSIONS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_KATAKANA_PHONETIC_EXTENSIONS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock YIJING_HEXAGRAM_SYMBOLS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_YIJING_HEXAGRAM_SYMBOLS.staticobjectValue;
                return rtnVal;
            }
        }

        /// <summary>
        /// Block 0xFE00–0xFE0F; the further selectors lie in VARIATION_SELECTORS_SUPPLEMENT above
        /// 0xFFFF.
        /// </summary>
        public static Character.UnicodeBlock VARIATION_SELECTORS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_VARIATION_SELECTORS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock LINEAR_B_SYLLABARY {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_LINEAR_B_SYLLABARY.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock LINEAR_B_IDEOGRAMS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_LINEAR_B_IDEOGRAMS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock AEGEAN_NUMBERS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_AEGEAN_NUMBERS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock OLD_ITALIC {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_OLD_ITALIC.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock GOTHIC {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_GOTHIC.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock UGARITIC {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_UGARITIC.staticobjectValue;
                return rtnVal;
            }
        }

        /// <summary>
        /// Supplementary block whose letters have case, so toUpperCase(int) maps within it while
        /// the char overloads cannot reach it.
        /// </summary>
        public static Character.UnicodeBlock DESERET {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_DESERET.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock SHAVIAN {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_SHAVIAN.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock OSMANYA {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_OSMANYA.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock CYPRIOT_SYLLABARY {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_CYPRIOT_SYLLABARY.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock BYZANTINE_MUSICAL_SYMBOLS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_BYZANTINE_MUSICAL_SYMBOLS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock MUSICAL_SYMBOLS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_MUSICAL_SYMBOLS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock TAI_XUAN_JING_SYMBOLS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_TAI_XUAN_JING_SYMBOLS.staticobjectValue;
                return rtnVal;
            }
        }

        /// <summary>
        /// Supplementary block that of(int) returns for 0x1D400. of(char) can never return it,
        /// because no char reaches that range.
        /// </summary>
        public static Character.UnicodeBlock MATHEMATICAL_ALPHANUMERIC_SYMBOLS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_MATHEMATICAL_ALPHANUMERIC_SYMBOLS.staticobjectValue;
                return rtnVal;
            }
        }

        /// <summary>
        /// Supplementary block from 0x20000; only of(int) can return it.
        /// </summary>
        public static Character.UnicodeBlock CJK_UNIFIED_IDEOGRAPHS_EXTENSION_B {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_CJK_UNIFIED_IDEOGRAPHS_EXTENSION_B.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock CJK_COMPATIBILITY_IDEOGRAPHS_SUPPLEMENT {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_CJK_COMPATIBILITY_IDEOGRAPHS_SUPPLEMENT.staticobjectValue;
                return rtnVal;
            }
        }

        /// <summary>
        /// Supplementary block from 0xE0000 whose characters have the FORMAT category.
        /// </summary>
        public static Character.UnicodeBlock TAGS {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_TAGS.staticobjectValue;
                return rtnVal;
            }
        }

        public static Character.UnicodeBlock VARIATION_SELECTORS_SUPPLEMENT {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_VARIATION_SELECTORS_SUPPLEMENT.staticobjectValue;
                return rtnVal;
            }
        }

        /// <summary>
        /// Private use block from 0xF0000, reached only through supplementary code points.
        /// </summary>
        public static Character.UnicodeBlock SUPPLEMENTARY_PRIVATE_USE_AREA_A {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_SUPPLEMENTARY_PRIVATE_USE_AREA_A.staticobjectValue;
                return rtnVal;
            }
        }

        /// <summary>
        /// Private use block from 0x100000, the last block below MAX_CODE_POINT.
        /// </summary>
        public static Character.UnicodeBlock SUPPLEMENTARY_PRIVATE_USE_AREA_B {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_SUPPLEMENTARY_PRIVATE_USE_AREA_B.staticobjectValue;
                return rtnVal;
            }
        }

        /// <summary>
        /// Block 0xD800–0xDB7F, the high surrogates whose pairs reach ordinary supplementary code
        /// points; of((char)0xD83D) returns it.
        /// </summary>
        public static Character.UnicodeBlock HIGH_SURROGATES {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_HIGH_SURROGATES.staticobjectValue;
                return rtnVal;
            }
        }

        /// <summary>
        /// Block 0xDB80–0xDBFF, the high surrogates whose pairs reach the two supplementary private
        /// use blocks.
        /// </summary>
        public static Character.UnicodeBlock HIGH_PRIVATE_USE_SURROGATES {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_HIGH_PRIVATE_USE_SURROGATES.staticobjectValue;
                return rtnVal;
            }
        }

        /// <summary>
        /// Block 0xDC00–0xDFFF, the second half of every surrogate pair.
        /// </summary>
        public static Character.UnicodeBlock LOW_SURROGATES {
            get {
                Character.UnicodeBlock rtnVal;
                rtnVal = (Character.UnicodeBlock)_cmj_LOW_SURROGATES.staticobjectValue;
                return rtnVal;
            }
        }

        #endregion

    } // auto-generated class Character.UnicodeBlock


    /// <summary>
    /// Proxy for a Java array of UnicodeBlock references; JavaName gives the JNI array descriptor
    /// of that array type.
    /// </summary>
    [JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612", JavaName="[Ljava/lang/Character$UnicodeBlock;")]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    [Guid("8f625e75-4e4b-4734-9a52-ff2784a96fba")]
    public sealed class UnicodeBlockArray
    : JuggerNETProxyArray,
      Cloneable,
      java.io.Serializable
    {
        /// <summary>
        /// The registered array class; From uses it to check whether another proxy's array has this
        /// type.
        /// </summary>
        private static JavaClass _cmj_theClass;
        /// <summary>
        /// The element class that the size constructor hands to the base when it allocates a new
        /// Java array.
        /// </summary>
        private static JavaClass _cmj_theElementClass;
        /// <summary>
        /// Constructor handle that the size constructor passes to the base together with the
        /// element class.
        /// </summary>
        private static JavaMethod _cmj_theCtor;

        /// <summary>
        /// Registers the array class and then the element class. The element registration repeats
        /// the one made by UnicodeBlock's own static constructor.
        /// </summary>
        static UnicodeBlockArray()
        {
            _cmj_theClass = JavaClass.RegisterClass("[Ljava/lang/Character$UnicodeBlock;", typeof(Character.UnicodeBlockArray));
            _cmj_theCtor = new JavaMethod(_cmj_theClass, typeof(Character.UnicodeBlockArray), "<arrinit>", "L", false);
            _cmj_theElementClass = JavaClass.RegisterClass("java/lang/Character$UnicodeBlock", typeof(Character.UnicodeBlock));
        }

        #region Constructors and instance methods

        /// <summary>
        /// Wraps an existing Java array reference without copying it.
        /// </summary>
        public UnicodeBlockArray(JNIHandle jobject) : base(jobject) {}

        /// <summary>
        /// Allocates a new Java array of size elements through the base, which is given the
        /// constructor handle and the element class.
        /// </summary>
        public UnicodeBlockArray(int size) : base(_cmj_theCtor, _cmj_theElementClass, size) {}

        #endregion

        #region Convenience typecasting and data access operators

        /// <summary>
        /// Copies a .NET array element by element into a new Java array of the same length, so
        /// later changes to the .NET array do not reach the Java one. A null arr throws
        /// NullReferenceException at arr.Length.
        /// </summary>
        public static implicit operator UnicodeBlockArray(Character.UnicodeBlock[] arr)
        {
            UnicodeBlockArray proxyArr = new UnicodeBlockArray(arr.Length);
            // Elements are stored in index order, each cast to object for SetElement.
            for (int i = 0; i < arr.Length; ++i) proxyArr.SetElement(i, (object)arr[i]);
            return proxyArr;
        }

        /// <summary>
        /// Returns a typed view of proxy when the Java array behind it is a UnicodeBlock array, and
        /// null otherwise. The new proxy holds a duplicated reference, so it does not depend on the
        /// original proxy's reference.
        /// </summary>
        public static UnicodeBlockArray From(JuggerNETProxyArray proxy)
        {
            if (_cmj_theClass.IsTypeOf(proxy))
                return new UnicodeBlockArray(new JNIHandle(proxy.JObjectDuplicate)); // Duplicate ref
            return null;
        }


        /// <summary>
        /// Reads or writes one element of the Java array as a UnicodeBlock proxy.
        /// </summary>
        public Character.UnicodeBlock this[int index]
        {
            get 
            {
                JNIHandle ele = this.GetElement(index);
                // A null element gives a null handle, which this check turns into a null result
                // instead of a proxy around nothing.
                if (!ele) return null;
                // Each read builds a new proxy, so two reads of the same slot give different .NET
                // objects.
                return new Character.UnicodeBlock(ele);
            }
            set 
            {
                // Stores value at index. The GC.KeepAlive calls keep both this array proxy and
                // value reachable until SetElement has returned, so neither can be collected while
                // its handle is in use.
                this.SetElement(index, (object)value);
                GC.KeepAlive(this);
                GC.KeepAlive(value);
            }
        }

        #endregion

        #region Abstract base class properties

        /// <summary>
        /// Always UnicodeBlock, the proxy type the indexer returns.
        /// </summary>
        public override Type ElementType {
            get { return typeof(Character.UnicodeBlock); }
        }
        /// <summary>
        /// Always 1, because the proxy stands for a one-dimensional Java array.
        /// </summary>
        public override int Rank {
            get { return 1; }
        }

        #endregion

    } // auto-generated class Character.UnicodeBlockArray

} // auto-generated class Character

} // end: JuggerNET namespace java.lang
