' Derives a 64-bit key once from this assembly's identity and from metadata tokens of its own
' nested types, and caches it in a SecretStore that holds it only in enciphered form.
' GetIntegrityKey first checks that its calling assembly and the stack frame tested by
' IsCalledFromAssembly both belong to this assembly, then loads the cached value under a lock. A
' loaded 0 means nothing is cached, so it hashes the public key token, the assembly name and eight
' bytes taken from a type token and the SeedPart chain, then stores the result. Load and Store
' repeat the same caller checks before touching their halves.
Imports System, System.Collections.Generic, System.Reflection, System.Text
Imports System.Diagnostics, System.Security, System.Security.Permissions
Imports System.Runtime.CompilerServices

Friend Module IntegrityGuard

    ''' <summary>
    ''' Built with the module's shared state; its constructor stores 0, so the first Load yields 0
    ''' and starts the key computation.
    ''' </summary>
    Private keyStore As New SecretStore()

#Region "Controle Securité"

    ''' <summary>
    ''' Returns 0 when either caller check fails. NoInlining keeps this method as its own stack
    ''' frame, so the frame index used in IsCalledFromAssembly still points at the right caller.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function GetIntegrityKey() As Long
        If Assembly.GetCallingAssembly() IsNot GetType(IntegrityGuard).Assembly OrElse Not CheckCaller() Then
            Return 0L
        End If

        Dim result As Long
        ' The lock makes load, compute and store one step, so two threads cannot both see 0 and
        ' both store. A key that itself computes to 0 looks the same as the empty state and is
        ' rebuilt on each call.
        SyncLock keyStore
            Dim key As Long = keyStore.Load()
            If key = 0L Then
                Dim executingAssembly As Assembly = Assembly.GetExecutingAssembly()
                Dim bytes As New List(Of Byte)()
                Dim nameInfo As AssemblyName
                ' If GetName throws, the full display name is parsed back into an AssemblyName
                ' instead.
                Try
                    nameInfo = executingAssembly.GetName()
                Catch
                    nameInfo = New AssemblyName(executingAssembly.FullName)
                End Try
                Dim publicKeyToken As Byte() = nameInfo.GetPublicKeyToken()
                ' An empty token and a missing token both add nothing to the hashed bytes.
                If publicKeyToken IsNot Nothing AndAlso publicKeyToken.Length = 0 Then
                    publicKeyToken = Nothing
                End If
                If publicKeyToken IsNot Nothing Then
                    bytes.AddRange(publicKeyToken)
                End If
                bytes.AddRange(Encoding.Unicode.GetBytes(nameInfo.Name))
                Dim typeToken As Integer = GetMetadataToken(GetType(IntegrityGuard))
                Dim seed As Integer = SeedPartF.ComputeSeedF()
                ' Token bytes 3, 1, 2, 0 alternate with seed bytes 2, 0, 1, 3, so a change in
                ' either value changes the hashed input.
                bytes.Add(CByte((typeToken >> 24) And &HFF))
                bytes.Add(CByte((seed >> 16) And &HFF))
                bytes.Add(CByte((typeToken >> 8) And &HFF))
                bytes.Add(CByte(seed And &HFF))
                bytes.Add(CByte((typeToken >> 16) And &HFF))
                bytes.Add(CByte((seed >> 8) And &HFF))
                bytes.Add(CByte(typeToken And &HFF))
                bytes.Add(CByte((seed >> 24) And &HFF))
                Dim count As Integer = bytes.Count
                Dim hash As ULong = 0UL
                ' One-at-a-time style mixing adds each byte, then adds the hash shifted left by 20
                ' and XORs in its right shift by 12. Each byte is cleared once it is mixed, so the
                ' list ends all zero.
                For index As Integer = 0 To count - 1
                    hash = AddUInt64(hash, bytes(index))
                    hash = AddUInt64(hash, hash << 20)
                    hash = hash Xor (hash >> 12)
                    bytes(index) = 0
                Next
                hash = AddUInt64(hash, hash << 6)
                hash = hash Xor (hash >> 22)
                hash = AddUInt64(hash, hash << 30)
                ' GetBytes followed by ToInt64 reinterprets the 64 bits as a signed Long without a
                ' range check, so a hash above Long.MaxValue turns negative instead of throwing.
                key = BitConverter.ToInt64(BitConverter.GetBytes(hash), 0)
                key = key Xor 752599709558106427L
                keyStore.Store(key)
            End If
            result = key
        End SyncLock
        Return result
    End Function

#End Region

#Region "Code intermédiaire"

    <MethodImpl(MethodImplOptions.NoInlining)>
    Private Function CheckCaller() As Boolean
        If Not IsCalledFromAssembly() Then
            Return False
        End If

        Return True
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Private Function IsCalledFromAssembly() As Boolean
        ' Frame 0 is this method, 1 is CheckCaller, 2 is the guarded method (GetIntegrityKey, Load
        ' or Store), and 3, the one tested, is whoever called it.
        Dim st As New StackTrace()

        Const frameIndex As Integer = 3

        Dim frame As StackFrame = st.GetFrame(frameIndex)

        Dim method As MethodBase = If(frame Is Nothing, Nothing, frame.GetMethod())
        Dim declaringType As Type = If(method Is Nothing, Nothing, method.DeclaringType)

        ' A frame declared on RuntimeMethodHandle fails the check, as does a frame with no method
        ' or declaring type, or one from another assembly.
        If declaringType Is GetType(System.RuntimeMethodHandle) Then
            Return False
        End If

        If declaringType Is Nothing Then
            Return False
        End If

        If declaringType.Assembly IsNot GetType(IntegrityGuard).Assembly Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' AddInt32 and SubtractInt32 compute in Long and wrap back to 32 bits, which avoids the
    ''' OverflowException VB raises on Integer overflow when overflow checks are on.
    ''' </summary>
    Private Function AddInt32(ByVal left As Integer, ByVal right As Integer) As Integer
        Return ToInt32(CLng(left) + CLng(right))
    End Function

    Private Function SubtractInt32(ByVal left As Integer, ByVal right As Integer) As Integer
        Return ToInt32(CLng(left) - CLng(right))
    End Function

    ''' <summary>
    ''' Keeps the low 32 bits and reads them as two's complement: &amp;H80000000 becomes
    ''' -2147483648, and &amp;H100000005 becomes 5.
    ''' </summary>
    Private Function ToInt32(ByVal value As Long) As Integer
        Dim bits As Long = value And &HFFFFFFFFL
        If bits >= &H80000000L Then
            bits -= &H100000000L
        End If
        Return CInt(bits)
    End Function

    ''' <summary>
    ''' Adds modulo 2^64 by halves so that no overflow check can fire. For example,
    ''' &amp;HFFFFFFFFFFFFFFFF plus 1 gives a low sum of &amp;H100000000, whose carry makes the
    ''' masked high half 0, so the result is 0.
    ''' </summary>
    Private Function AddUInt64(ByVal left As ULong, ByVal right As ULong) As ULong
        Dim low As ULong = (left And &HFFFFFFFFUL) + (right And &HFFFFFFFFUL)
        Dim high As ULong = ((left >> 32) + (right >> 32) + (low >> 32)) And &HFFFFFFFFUL
        Return (high << 32) Or (low And &HFFFFFFFFUL)
    End Function

#End Region

#Region "Token Generator"

    ''' <summary>
    ''' Metadata tokens stay fixed within one build but can differ once the assembly's type
    ''' definitions change, and every seed and key derived from them changes with them.
    ''' </summary>
    Private Function GetMetadataToken(ByVal target As Type) As Integer
        Return target.MetadataToken
    End Function

    ''' <summary>
    ''' Mix, Fold and Blend are stateless and combine two Integers with XOR and wrapping additions
    ''' or subtractions of fixed constants.
    ''' </summary>
    Private NotInheritable Class HashMath

        Private Sub New()
        End Sub

        Friend Shared Function Mix(ByVal value As Integer, ByVal other As Integer) As Integer
            Return value Xor SubtractInt32(other, 1203926525)
        End Function

        Friend Shared Function Fold(ByVal value As Integer, ByVal other As Integer) As Integer
            Return AddInt32(value, 1544333395) Xor AddInt32(other, 423396709)
        End Function

        Friend Shared Function Blend(ByVal value As Integer, ByVal other As Integer) As Integer
            Return value Xor (SubtractInt32(other, 642350256) Xor SubtractInt32(value, other))
        End Function

    End Class

    ''' <summary>
    ''' The SeedPart calls form a chain with no cycle: F calls C, C calls D, D calls B and A, B
    ''' calls A, and A calls E, which uses only tokens.
    ''' </summary>
    Private NotInheritable Class SeedPartA

        <MethodImpl(MethodImplOptions.NoInlining)>
        Friend Shared Function ComputeSeedA() As Integer
            Return HashMath.Mix(GetMetadataToken(GetType(SeedPartB)), GetMetadataToken(GetType(SeedPartE)) Xor HashMath.Fold(GetMetadataToken(GetType(SeedPartA)), HashMath.Blend(GetMetadataToken(GetType(SeedPartC)), SeedPartE.ComputeSeedE())))
        End Function

    End Class

    Private NotInheritable Class SeedPartB

        <MethodImpl(MethodImplOptions.NoInlining)>
        Friend Shared Function ComputeSeedB() As Integer
            Return HashMath.Blend(HashMath.Mix(SeedPartA.ComputeSeedA() Xor 527758446, GetMetadataToken(GetType(SeedPartE))), HashMath.Fold(GetMetadataToken(GetType(SeedPartF)) Xor GetMetadataToken(GetType(SeedPartC)), -297428083))
        End Function

    End Class

    Private NotInheritable Class SeedPartC

        <MethodImpl(MethodImplOptions.NoInlining)>
        Friend Shared Function ComputeSeedC() As Integer
            Return HashMath.Mix(GetMetadataToken(GetType(SeedPartC)), HashMath.Blend(HashMath.Fold(GetMetadataToken(GetType(SeedPartD)), GetMetadataToken(GetType(SeedPartF))), HashMath.Blend(GetMetadataToken(GetType(SeedPartB)) Xor 308677801, SeedPartD.ComputeSeedD())))
        End Function

    End Class

    Private NotInheritable Class SeedPartD

        <MethodImpl(MethodImplOptions.NoInlining)>
        Friend Shared Function ComputeSeedD() As Integer
            Return HashMath.Fold(HashMath.Fold(SeedPartB.ComputeSeedB(), HashMath.Mix(GetMetadataToken(GetType(SeedPartD)), SeedPartA.ComputeSeedA())), GetMetadataToken(GetType(SeedPartC)))
        End Function

    End Class

    ''' <summary>
    ''' Holds a 64-bit value only as two enciphered halves. Store runs 32 XTEA-style rounds forward
    ''' and Load runs them backward, so Load returns exactly what was last stored when both pass
    ''' their caller checks.
    ''' </summary>
    Private NotInheritable Class SecretStore

        Private low As Integer
        Private high As Integer

        Friend Sub New()
            Store(0L)
        End Sub

        <MethodImpl(MethodImplOptions.NoInlining)>
        Friend Function Load() As Long
            ' A failed check yields this fixed nonzero value instead of the stored one.
            If Assembly.GetCallingAssembly() IsNot GetType(SecretStore).Assembly Then
                Return 2918384L
            End If

            If Not CheckCaller() Then
                Return 2918384L
            End If

            Dim key As Integer() = New Integer(3) {}
            key(3) = 0
            key(1) = 0
            key(2) = 0
            key(0) = 0

            Dim n As Integer = low
            Dim y As Integer = high

            Dim delta As Integer = -1640531527
            ' The starting sum is delta times 32 wrapped to 32 bits, which is where Store's sum
            ' ends after its 32 passes, so each backward pass undoes one forward pass in reverse
            ' order.
            Dim sum As Integer = -957401312

            For pass As Integer = 0 To 31
                y = SubtractInt32(y, AddInt32((n << 4) Xor (n >> 5), n) Xor AddInt32(sum, key((sum >> 11) And 3)))
                sum = SubtractInt32(sum, delta)
                n = SubtractInt32(n, AddInt32((y << 4) Xor (y >> 5), y) Xor AddInt32(sum, key(sum And 3)))
            Next

            For index As Integer = 0 To 3
                key(index) = 0
            Next

            ' n is masked to 32 bits before the OR so that its sign extension cannot overwrite y
            ' in the high half.
            Dim longValue As Long = CLng(y) << 32
            longValue = longValue Or (CLng(n) And &HFFFFFFFFL)

            Return longValue
        End Function

        <MethodImpl(MethodImplOptions.NoInlining)>
        Friend Sub Store(ByVal value As Long)
            If Assembly.GetCallingAssembly() IsNot GetType(SecretStore).Assembly Then
                Return
            End If

            If Not CheckCaller() Then
                Return
            End If

            Dim key As Integer() = New Integer(3) {}
            key(1) = 0
            key(0) = 0
            key(2) = 0
            key(3) = 0

            Dim delta As Integer = -1640531527
            Dim n As Integer = ToInt32(value)
            ' The arithmetic shift leaves only the high 32 bits, which always fit an Integer.
            Dim y As Integer = CInt(value >> 32)
            Dim sum As Integer = 0

            For pass As Integer = 0 To 31
                n = AddInt32(n, AddInt32((y << 4) Xor (y >> 5), y) Xor AddInt32(sum, key(sum And 3)))
                sum = AddInt32(sum, delta)
                y = AddInt32(y, AddInt32((n << 4) Xor (n >> 5), n) Xor AddInt32(sum, key((sum >> 11) And 3)))
            Next

            For index As Integer = 0 To 3
                key(index) = 0
            Next

            low = n
            high = y
        End Sub

    End Class

    Private NotInheritable Class SeedPartE

        <MethodImpl(MethodImplOptions.NoInlining)>
        Friend Shared Function ComputeSeedE() As Integer
            Return HashMath.Blend(GetMetadataToken(GetType(SeedPartE)), HashMath.Mix(GetMetadataToken(GetType(SeedPartF)), HashMath.Fold(GetMetadataToken(GetType(SeedPartA)), HashMath.Blend(GetMetadataToken(GetType(SeedPartB)), HashMath.Mix(GetMetadataToken(GetType(SeedPartD)), GetMetadataToken(GetType(SeedPartC)))))))
        End Function

    End Class

    Private NotInheritable Class SeedPartF

        ''' <summary>
        ''' Used by GetIntegrityKey; its result depends only on nested types' metadata tokens, so it
        ''' stays the same on every call within one build.
        ''' </summary>
        <MethodImpl(MethodImplOptions.NoInlining)>
        Friend Shared Function ComputeSeedF() As Integer
            Return HashMath.Blend(HashMath.Fold(GetMetadataToken(GetType(SeedPartA)), HashMath.Blend(GetMetadataToken(GetType(SeedPartF)), GetMetadataToken(GetType(SeedPartD)))), SeedPartC.ComputeSeedC())
        End Function

    End Class

#End Region

End Module
