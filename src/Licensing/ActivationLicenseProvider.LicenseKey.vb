' Declares the types that the provider's activation licensing works with: a License subclass
' handed out through the base License type, three sequential structures that nest inline for
' exchange with native code, an RSA subclass that keeps its key material in BigNumber fields, and
' an arbitrary-size integer type with operator overloads and two nested helper classes that take
' and return BigNumber values. NativeRecord embeds NativeNode five times, and each NativeNode
' embeds two NativeName values, so the three layouts must change together. The Token type links
' the pieces: BigNumber accepts it in a constructor and returns it from GetReducer, and ArrayMath
' returns it from GetModulusContext.
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Xml
Imports System.Security.Cryptography

Namespace Licensing
Partial Friend Class ActivationLicenseProvider
    Inherits LicenseProvider

    Partial Private Class ActivationLicense
        Inherits License
        ''' <summary>
        ''' This class is a Private nested class, so only ActivationLicenseProvider can call this
        ''' constructor, and callers outside only see instances typed as License.
        ''' </summary>
        Public Sub New(ByVal vArg As Object, ByVal outStr As String)
        End Sub
        ''' <summary>
        ''' License declares LicenseKey as MustOverride, so this property must exist for the class
        ''' to compile, and callers reach it through a License reference.
        ''' </summary>
        Public Overrides ReadOnly Property LicenseKey() As String
            Get
                Return ""
            End Get
        End Property
        ''' <summary>
        ''' Overrides the base License.Dispose, which callers run when they are done with the
        ''' license, for example at the end of a Using block.
        ''' </summary>
        Public Overrides Sub Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' VB structures default to sequential layout, so the declaration order of these fields is
    ''' their order in native memory; reordering, inserting or resizing a field shifts every later
    ''' offset that native code sees.
    ''' </summary>
    Friend Structure NativeRecord
        ''' <summary>
        ''' IntPtr is 4 bytes in a 32-bit process and 8 bytes in a 64-bit one, so the offsets of all
        ''' later fields differ between the two.
        ''' </summary>
        Public Handle As IntPtr
        Public Flags As Integer
        ''' <summary>
        ''' ByValTStr makes this an inline fixed buffer of 260 characters rather than a pointer. One
        ''' slot is kept for the terminator, so a longer string is cut to 259 characters when
        ''' marshaled. With no CharSet given, the default is Ansi, at one byte per character.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=260)> Public FilePath As String
        ''' <summary>
        ''' The same inline rule applies here with 132 slots, so at most 131 characters survive
        ''' marshaling.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=132)> Public ShortName As String
        Public FileSize As UInteger
        ''' <summary>
        ''' This is an inline array of exactly 8 bytes. When marshaling to native code, a managed
        ''' array with fewer than 8 elements makes the marshaler throw.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public Digest As Byte()
        Public Attributes As Integer
        Public Timestamp As UInteger
        Public Length As UInteger
        Public Owner As IntPtr
        ''' <summary>
        ''' A nested structure is copied inline, not referenced, so each NativeNode field here adds
        ''' the whole NativeNode size to this record.
        ''' </summary>
        Public First As NativeNode
        Public Second As NativeNode
        Public Third As NativeNode
        ''' <summary>
        ''' By default a Boolean field marshals as a 4-byte Win32 BOOL, not as one byte, and native
        ''' code must expect that width at this position.
        ''' </summary>
        Public IsActive As Boolean
        Public Parent As NativeNode
        Public Child As NativeNode
        Public Depth As Integer
        Public Index As Integer
    End Structure

    ''' <summary>
    ''' This structure is laid out sequentially like NativeRecord. Because NativeRecord holds five
    ''' of these inline, any change here also moves offsets in NativeRecord.
    ''' </summary>
    Friend Structure NativeNode
        Public Address As IntPtr
        ''' <summary>
        ''' Each NativeName is embedded inline, which adds its 16-character buffer to this node.
        ''' </summary>
        Public Primary As NativeName
        Public Secondary As NativeName
        Public Size As Integer
    End Structure

    Friend Structure NativeName
        ''' <summary>
        ''' This is a fixed inline buffer of 16 characters, so at most 15 characters are kept when
        ''' marshaled.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=16)> Public Label As String
    End Structure

    Partial Friend Class LicenseKeyInfo
        Inherits RSA
        ''' <summary>
        ''' Const values are inlined where they are used, so the two modes are told apart only by
        ''' the numbers 1 and 2.
        ''' </summary>
        Private Const PaddingModeOne As Integer = &H1
        Private Const PaddingModeTwo As Integer = &H2

        ''' <summary>
        ''' A Shared field holds a single copy for the whole class, so a value stored here is seen
        ''' by every LicenseKeyInfo instance and by every thread that uses one.
        ''' </summary>
        Private Shared PrimaryKeyBytes As Byte()
        Private Shared SecondaryKeyBytes As Byte()

        ''' <summary>
        ''' This is a per-instance field, separate from the KeySize property declared further down.
        ''' </summary>
        Private _keySize As Integer

        ''' <summary>
        ''' Each key component is kept in its own BigNumber field rather than in the byte arrays
        ''' that RSAParameters uses.
        ''' </summary>
        Private _modulus As BigNumber
        Private _exponent As BigNumber
        Private _privateExponent As BigNumber
        Private _prime1 As BigNumber
        Private _prime2 As BigNumber
        Private _exponent1 As BigNumber
        Private _exponent2 As BigNumber
        Private _coefficient As BigNumber

        Public Sub New()
        End Sub

        Public Sub New(ByVal a As Integer)
        End Sub

        Public Overrides Sub FromXmlString(ByVal xml As String)
        End Sub

        Public Overrides Sub ImportParameters(ByVal parameters As RSAParameters)
        End Sub

        ''' <summary>
        ''' This overrides the RSA base method, so code that holds this object as an RSA, including
        ''' the base ToXmlString, reaches this version.
        ''' </summary>
        Public Overrides Function ExportParameters(ByVal includePrivateParameters As Boolean) As RSAParameters
            Return TypeCache.fieldimpl17
        End Function

        Public Function EncryptBlock(ByVal pbyData As Byte()) As Byte()
            Return Nothing
        End Function

        Public Function DecryptBlock(ByVal pbyData As Byte()) As Byte()
            Return Nothing
        End Function

        Public Function HasPrivateKey() As Boolean
            Return True
        End Function

        Public Function SignBlock(ByVal pUnwrap As Byte(), ByVal bOAEPPad As Boolean) As Byte()
            Return Nothing
        End Function

        Public Function VerifyBlock(ByVal hash As Byte(), ByVal bOAEPPad As Boolean) As Byte()
            Return Nothing
        End Function

        Public Function LookupHashInfo(ByVal strHashAlgo As String) As ReportRecord
            Return TypeCache.fieldimpl18
        End Function

        Public Function SignHash(ByVal pbyData As Byte(), ByVal strHash As String) As Byte()
            Return Nothing
        End Function

        Public Function SignHashWith(ByVal pbyData As Byte(), ByVal hashFunc As ReportRecord) As Byte()
            Return Nothing
        End Function

        Public Function VerifyHash(ByVal byData As Byte(), ByVal strHash As String, _
                         ByVal bysig As Byte()) As Boolean
            Return True
        End Function

        Public Function VerifyHashWith(ByVal byData As Byte(), ByVal bySig As Byte(), _
                         ByVal hashFunc As ReportRecord) As Boolean
            Return True
        End Function

        Public Function SignData(ByVal pbyData As Byte(), ByVal hash As HashAlgorithm) As Byte()
            Return Nothing
        End Function

        Public Function VerifyData(ByVal pbyData As Byte(), ByVal hash As HashAlgorithm, _
                         ByVal pbySig As Byte()) As Boolean
            Return True
        End Function

        Public Overrides Function EncryptValue(ByVal rgb As Byte()) As Byte()
            Return Nothing
        End Function

        Public Overrides Function DecryptValue(ByVal rgb As Byte()) As Byte()
            Return Nothing
        End Function

        Public Overrides ReadOnly Property KeyExchangeAlgorithm() As String
            Get
                Return ""
            End Get
        End Property
        Public Overrides ReadOnly Property SignatureAlgorithm() As String
            Get
                Return ""
            End Get
        End Property

        ''' <summary>
        ''' Overrides the KeySize property inherited from AsymmetricAlgorithm, which callers use to
        ''' read or request the key length in bits.
        ''' </summary>
        Public Overrides Property KeySize() As Integer
            Get
                Return 0
            End Get
            Set(ByVal value As Integer)
            End Set
        End Property

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        End Sub

        Private Function VerifyBlockRange(ByVal sign1 As Byte(), ByVal len1 As Integer, _
                         ByVal sign2 As Byte(), ByVal len2 As Integer, _
                         ByVal bytesToCompare As Integer) As Boolean
            Return True
        End Function

        Private Function PadBlock(ByVal pbyData As Byte(), ByVal len As Integer) As Byte()
            Return Nothing
        End Function

        Private Function FormatKey(ByVal a As BigNumber) As String
            Return ""
        End Function

        Private Function ReadXmlElement(ByVal xmlReader As XmlReader, ByVal currentNode As String, _
                          ByVal waitNode As String, ByRef pResult As BigNumber) As Boolean
            Return True
        End Function

        Private Function FindHashInfo(ByVal hash As HashAlgorithm) As ReportRecord
            Return TypeCache.fieldimpl18
        End Function
    End Class


    Partial Friend Class BigNumber
        ''' <summary>
        ''' The value is stored as an array of 32-bit UInteger words together with a separate length
        ''' field.
        ''' </summary>
        Private _length As UInteger
        Private _words As UInteger()

        ''' <summary>
        ''' Constructs a BigNumber from a Token and a UInteger; Token is the same type that
        ''' GetReducer and ArrayMath.GetModulusContext return.
        ''' </summary>
        Public Sub New(ByVal va As Token, ByVal vs As UInteger)
        End Sub

        Public Sub New(ByVal vo As BigNumber)
        End Sub

        Public Sub New(ByVal vo As BigNumber, ByVal vi As UInteger)
        End Sub

        Public Sub New(ByVal bytes As Byte())
        End Sub

        Public Sub New(ByVal value As UInteger)
        End Sub

        Public Sub New(ByVal value As ULong)
        End Sub

        ''' <summary>
        ''' These widening conversions let a UInteger, Integer or ULong be passed wherever a
        ''' BigNumber is expected without an explicit CType. For example, x.ModularPower(65537, m)
        ''' converts the literal implicitly.
        ''' </summary>
        Public Shared Widening Operator CType(ByVal value As UInteger) As BigNumber
            Return Nothing
        End Operator
        Public Shared Widening Operator CType(ByVal value As Integer) As BigNumber
            Return Nothing
        End Operator

        Public Shared Widening Operator CType(ByVal value As ULong) As BigNumber
            Return Nothing
        End Operator

        Public Shared Operator +(ByVal la As BigNumber, ByVal l As BigNumber) As BigNumber
            Return Nothing
        End Operator

        Public Shared Operator -(ByVal la As BigNumber, ByVal l As BigNumber) As BigNumber
            Return Nothing
        End Operator

        ''' <summary>
        ''' VB picks among the three Mod overloads by the type of the right operand: n Mod 7 uses
        ''' this Integer version and yields an Integer, n Mod 7UI yields a UInteger, and a BigNumber
        ''' divisor yields a BigNumber.
        ''' </summary>
        Public Shared Operator Mod(ByVal la As BigNumber, ByVal d As Integer) As Integer
            Return 0
        End Operator

        Public Shared Operator Mod(ByVal la As BigNumber, ByVal d As UInteger) As UInteger
            Return 0UI
        End Operator

        Public Shared Operator Mod(ByVal lValue As BigNumber, ByVal lDivider As BigNumber) As BigNumber
            Return Nothing
        End Operator

        Public Shared Operator /(ByVal la As BigNumber, ByVal d As Integer) As BigNumber
            Return Nothing
        End Operator

        Public Shared Operator /(ByVal left As BigNumber, ByVal right As BigNumber) As BigNumber
            Return Nothing
        End Operator

        Public Shared Operator *(ByVal left As BigNumber, ByVal right As BigNumber) As BigNumber
            Return Nothing
        End Operator

        Public Shared Operator *(ByVal la As BigNumber, ByVal d As Integer) As BigNumber
            Return Nothing
        End Operator

        Public Shared Operator <<(ByVal la As BigNumber, ByVal d As Integer) As BigNumber
            Return Nothing
        End Operator

        Public Shared Operator >>(ByVal lValue As BigNumber, ByVal shiftCount As Integer) As BigNumber
            Return Nothing
        End Operator

        Public Function BitLength() As Integer
            Return 0
        End Function

        Public Function TestBitAt(ByVal pos As Integer) As Boolean
            Return True
        End Function

        Public Function ToByteArray() As Byte()
            Return Nothing
        End Function

        Public Function ToBigEndianBytes() As Byte()
            Return Nothing
        End Function

        ''' <summary>
        ''' VB requires = and &lt;&gt; to be declared in pairs, so both comparisons against a
        ''' UInteger and both comparisons between BigNumbers exist. Changing one operator of a pair
        ''' means changing its partner as well.
        ''' </summary>
        Public Shared Operator =(ByVal la As BigNumber, ByVal value2 As UInteger) As Boolean
            Return True
        End Operator

        Public Shared Operator <>(ByVal la As BigNumber, ByVal value2 As UInteger) As Boolean
            Return True
        End Operator

        Public Shared Operator =(ByVal la As BigNumber, ByVal l As BigNumber) As Boolean
            Return True
        End Operator

        Public Shared Operator <>(ByVal value1 As BigNumber, ByVal value2 As BigNumber) As Boolean
            Return True
        End Operator

        ''' <summary>
        ''' VB likewise requires &gt; to be paired with &lt;, and &gt;= with &lt;=, so these four
        ''' operators are declared as two pairs.
        ''' </summary>
        Public Shared Operator >(ByVal left As BigNumber, ByVal right As BigNumber) As Boolean
            Return True
        End Operator

        Public Shared Operator <(ByVal left As BigNumber, ByVal right As BigNumber) As Boolean
            Return True
        End Operator

        Public Shared Operator >=(ByVal left As BigNumber, ByVal right As BigNumber) As Boolean
            Return True
        End Operator

        Public Shared Operator <=(ByVal left As BigNumber, ByVal right As BigNumber) As Boolean
            Return True
        End Operator

        Public Function GetReducer(ByVal numToCompare As BigNumber) As Token
            Return TypeCache.fieldimpl20
        End Function

        Private Sub Normalize()

        End Sub

        ''' <summary>
        ''' Because Equals is overridden below, values that compare equal must return the same hash
        ''' code. Otherwise Dictionary and HashSet lookups with BigNumber keys will fail to find
        ''' them.
        ''' </summary>
        Public Overrides Function GetHashCode() As Integer
            Return 0
        End Function

        ''' <summary>
        ''' This method takes Object, so it is the one that collections and Object.Equals call. The
        ''' = operators above are separate overloads and are not used by those callers.
        ''' </summary>
        Public Overrides Function Equals(ByVal o As Object) As Boolean
            Return True
        End Function

        Public Function MultiplyBy(ByVal base_ As BigNumber) As BigNumber
            Return Nothing
        End Function

        Public Function ModularPower(ByVal exp As BigNumber, ByVal modulus As BigNumber) As BigNumber
            Return Nothing
        End Function

        ''' <summary>
        ''' As a class nested in BigNumber, it can reach BigNumber's private fields, and
        ''' NotInheritable means no class can derive from it.
        ''' </summary>
        Friend NotInheritable Class BigNumberArithmetic
            ''' <summary>
            ''' These operand fields are per-instance state kept between calls, unlike ArrayMath,
            ''' which declares no fields.
            ''' </summary>
            Private _operandA As BigNumber
            Private _operandB As BigNumber

            Public Sub New(ByVal recipient As BigNumber)
            End Sub

            Public Sub Accumulate(ByVal x As BigNumber)
            End Sub

            Public Function AddPair(ByVal base1 As BigNumber, ByVal exp As BigNumber) As BigNumber
                Return Nothing
            End Function

            Public Function SubtractPair(ByVal base1 As BigNumber, ByVal exp As BigNumber) As BigNumber
                Return Nothing
            End Function

            Public Function MultiplyPair(ByVal base1 As BigNumber, ByVal exp As BigNumber) As BigNumber
                Return Nothing
            End Function

            Public Function MultiplyWord(ByVal base1 As UInteger, ByVal exp As BigNumber) As BigNumber
                Return Nothing
            End Function

        End Class

        Partial Friend NotInheritable Class ArrayMath

            ''' <summary>
            ''' All ArrayMath members are Shared and the class holds no fields, so they are called
            ''' on the class itself and work only from their arguments.
            ''' </summary>
            Public Shared Function Sum(ByVal dividend As BigNumber, ByVal divisor As BigNumber) As BigNumber
                Return Nothing
            End Function

            Public Shared Function Difference(ByVal l As BigNumber, ByVal l2 As BigNumber) As BigNumber
                Return Nothing
            End Function

            Public Shared Sub AccumulateInto(ByVal divisor As BigNumber, ByVal dividend As BigNumber)
            End Sub

            Public Shared Sub SubtractInto(ByVal iDividend As BigNumber, ByVal iDivisor As BigNumber)
            End Sub

            ''' <summary>
            ''' Returns a Token, the type that the BigNumber(Token, UInteger) constructor accepts.
            ''' </summary>
            Public Shared Function GetModulusContext(ByVal value1 As BigNumber, ByVal value2 As BigNumber) As Token
                Return TypeCache.fieldimpl20
            End Function

            Public Shared Function ModWord(ByVal la As BigNumber, ByVal value2 As UInteger) As UInteger
                Return 0UI
            End Function

            Public Shared Function RemainderWord(ByVal a As BigNumber, ByVal b As UInteger) As UInteger
                Return 0UI
            End Function

            Public Shared Function ScaleBy(ByVal l As BigNumber, ByVal c As UInteger) As BigNumber
                Return Nothing
            End Function

            ''' <summary>
            ''' Returns an array of BigNumber values, as DivideWithRemainder also does, so callers
            ''' index into the result rather than receiving separate ByRef outputs.
            ''' </summary>
            Public Shared Function SplitByWord(ByVal l As BigNumber, ByVal d As UInteger) As BigNumber()
                Return Nothing
            End Function

            Public Shared Function DivideWithRemainder(ByVal iDividend As BigNumber, ByVal iDivisor As BigNumber) As BigNumber()
                Return Nothing
            End Function

            Public Shared Function ShiftLeft(ByVal l As BigNumber, ByVal i As Integer) As BigNumber
                Return Nothing
            End Function

            Public Shared Function ShiftRight(ByVal l As BigNumber, ByVal i As Integer) As BigNumber
                Return Nothing
            End Function

        End Class

    End Class

End Class
End Namespace
