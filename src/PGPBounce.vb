' Decrypts a public-key encrypted OpenPGP file into a plain output file using Bouncy Castle.
' Decrypt finds the encrypted data list, tries each recipient key ID against the private keyring
' until a private key is extracted, then unwraps optional compression and copies the literal data
' out. Keys come either from the path fields or from manifest resources whose name prefix
' GetAssemblyName derives. Each key reader reopens and reparses its keyring on every call, and all
' of them share the path and passphrase fields.
#Region "Imports"

Imports System.IO
Imports Org.BouncyCastle.Bcpg
Imports Org.BouncyCastle.Bcpg.OpenPgp
Imports Org.BouncyCastle.Utilities.IO
Imports System.Security.Cryptography
#End Region

Public Class PGPBounce


    ''' <summary>
    ''' The public path is read by ReadPublicKey, and the private path by ReadSecretKey and
    ''' ReadPrivateKey, whenever useEmbedded is False.
    ''' </summary>
    Private _mPublicKeyPath As String = "C:\KEYS\Public.asc"
    Private _mPrivateKeyPath As String = "C:\KEYS\Private.asc"
    ''' <summary>
    ''' Converted to a Char array in ReadPrivateKey and passed to ExtractPrivateKey to unlock the
    ''' matched secret key.
    ''' </summary>
    Private _mPassPhrase As String = "<passwoid>"

    ''' <summary>
    ''' Returns False when the input has no encrypted data list, when no recipient key ID is in the
    ''' private keyring, or when no literal data packet follows; I/O and PGP errors propagate as
    ''' exceptions.
    ''' </summary>
    Public Function Decrypt(ByVal srcPath As String, ByVal dstPath As String) As Boolean
        Using srcStream As Stream = File.OpenRead(srcPath)
            ' GetDecoderStream detects ASCII armor, so both armored and binary input files are
            ' accepted.
            Dim s As Stream = PgpUtilities.GetDecoderStream(srcStream)
            Dim pgpF As PgpObjectFactory = New PgpObjectFactory(s)
            Dim encD As PgpPublicKeyEncryptedData = Nothing
            Dim asymmetricKey As PgpPrivateKey = Nothing
            Dim encList As PgpEncryptedDataList = GetEncryptedDataList(pgpF)
            If encList Is Nothing Then Return False

            ' The first recipient whose key ID is found in the private keyring wins, so with
            ' several recipients the order in the message decides which key is used.
            For Each pbe As PgpPublicKeyEncryptedData In encList.GetEncryptedDataObjects()
                asymmetricKey = ReadPrivateKey(pbe.KeyId)

                If Not (asymmetricKey Is Nothing) Then
                    encD = pbe
                    Exit For
                End If
            Next

            ' A non-Nothing key here means encD was set in the same loop pass, so the With block
            ' below has data to work on.
            If asymmetricKey Is Nothing Then Return False

            With encD
                ' Decrypts the session key with the private key and yields the inner packet
                ' stream.
                Dim clear As Stream = .GetDataStream(asymmetricKey)
                pgpF = New PgpObjectFactory(clear)

                Dim pgpFact As PgpObject = pgpF.NextPgpObject()

                ' Only one compression layer is unwrapped; the packets inside it are then read
                ' from the decompressed stream.
                If TypeOf pgpFact Is PgpCompressedData Then
                    pgpF = New PgpObjectFactory(DirectCast(pgpFact, PgpCompressedData).GetDataStream())
                    pgpFact = pgpF.NextPgpObject()
                End If

                ' Skips any other packets until literal data appears; running out of packets
                ' returns False before any output file is created.
                While Not (TypeOf pgpFact Is PgpLiteralData)
                    pgpFact = pgpF.NextPgpObject()

                    If pgpFact Is Nothing Then Return False
                End While

                Dim data As PgpLiteralData = DirectCast(pgpFact, PgpLiteralData)

                ' File.Create replaces an existing file at dstPath.
                Using outputStream As Stream = File.Create(dstPath)
                    Dim inputStream As Stream = data.GetInputStream()
                    Streams.PipeAll(inputStream, outputStream)
                End Using
            End With

            Return True
        End Using
    End Function

    ''' <summary>
    ''' Reads forward from the factory's current position, skipping any leading packets; o starts as
    ''' Nothing, so at least one packet is always read.
    ''' </summary>
    Private Function GetEncryptedDataList(ByVal pof As PgpObjectFactory) As PgpEncryptedDataList
        Dim o As PgpObject = Nothing

        While Not (TypeOf o Is PgpEncryptedDataList)
            o = pof.NextPgpObject()

            If o Is Nothing Then Return Nothing
        End While

        Return DirectCast(o, PgpEncryptedDataList)
    End Function

    ''' <summary>
    ''' Returns the first encryption-capable public key across all rings in bundle order, or Nothing
    ''' if the bundle has none.
    ''' </summary>
    Private Function ReadPublicKey(Optional ByVal useEmbedded As Boolean = False) As PgpPublicKey
        If useEmbedded Then
            ' The resource name is the prefix from GetAssemblyName joined to a fixed suffix, so
            ' the resource must live under that prefix.
            Using s As Stream = Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(GetAssemblyName() & ".MyKey - Public.asc")
                Dim pgpS As PgpPublicKeyRingBundle = New PgpPublicKeyRingBundle(PgpUtilities.GetDecoderStream(s))

                For Each kRing As PgpPublicKeyRing In pgpS.GetKeyRings()
                    For Each k As PgpPublicKey In kRing.GetPublicKeys()
                        If k.IsEncryptionKey Then Return k
                    Next
                Next
            End Using
        Else
            Using s As Stream = File.OpenRead(_mPublicKeyPath)
                Dim pgpR As PgpPublicKeyRingBundle = New PgpPublicKeyRingBundle(PgpUtilities.GetDecoderStream(s))

                For Each kRing As PgpPublicKeyRing In pgpR.GetKeyRings()
                    For Each k As PgpPublicKey In kRing.GetPublicKeys()
                        If k.IsEncryptionKey Then Return k
                    Next
                Next
            End Using
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the first secret key marked as a signing key, scanning rings and keys in bundle
    ''' order, or Nothing.
    ''' </summary>
    Private Function ReadSecretKey(Optional ByVal useEmbedded As Boolean = False) As PgpSecretKey
        If useEmbedded Then
            Using s As Stream = Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(GetAssemblyName() & ".MyKey - Private.asc")
                Dim pgpS As PgpSecretKeyRingBundle = New PgpSecretKeyRingBundle(PgpUtilities.GetDecoderStream(s))

                For Each kRing As PgpSecretKeyRing In pgpS.GetKeyRings()
                    For Each k As PgpSecretKey In kRing.GetSecretKeys()
                        If k.IsSigningKey Then Return k
                    Next
                Next
            End Using
        Else
            Using s As Stream = File.OpenRead(_mPrivateKeyPath)
                Dim pgpS As PgpSecretKeyRingBundle = New PgpSecretKeyRingBundle(PgpUtilities.GetDecoderStream(s))

                For Each kRing As PgpSecretKeyRing In pgpS.GetKeyRings()
                    For Each k As PgpSecretKey In kRing.GetSecretKeys()
                        If k.IsSigningKey Then Return k
                    Next
                Next
            End Using
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Looks the key ID up across every ring in the bundle; returning Nothing when it is absent
    ''' lets Decrypt move on to the next recipient.
    ''' </summary>
    Private Function ReadPrivateKey(ByVal keyId As Long, Optional ByVal useEmbedded As Boolean = False) As PgpPrivateKey
        If useEmbedded Then
            Using s As Stream = Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(GetAssemblyName() & ".MyKey - Private.asc")
                Dim pgpS As PgpSecretKeyRingBundle = New PgpSecretKeyRingBundle(PgpUtilities.GetDecoderStream(s))
                Dim sKey As PgpSecretKey = pgpS.GetSecretKey(keyId)

                If sKey Is Nothing Then Return Nothing

                Return sKey.ExtractPrivateKey(CType(_mPassPhrase, Char()))
            End Using
        Else
            Using s As Stream = File.OpenRead(_mPrivateKeyPath)
                Dim pgpS As PgpSecretKeyRingBundle = New PgpSecretKeyRingBundle(PgpUtilities.GetDecoderStream(s))
                Dim sKey As PgpSecretKey = pgpS.GetSecretKey(keyId)

                If sKey Is Nothing Then Return Nothing

                Return sKey.ExtractPrivateKey(CType(_mPassPhrase, Char()))
            End Using
        End If
    End Function

    ''' <summary>
    ''' Takes the text before the first dot of the first resource name, so a resource "App.MyKey -
    ''' Public.asc" gives "App"; an assembly with no resources gives an empty string.
    ''' </summary>
    Private Function GetAssemblyName() As String
        Dim s() As String = Reflection.Assembly.GetExecutingAssembly.GetManifestResourceNames()

        If s.Length > 0 Then
            Dim s2() As String = s(0).Split("."c)

            Return s2(0)
        Else
            Return String.Empty
        End If
    End Function

End Class
