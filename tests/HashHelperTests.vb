''' <summary>
''' The hashing rules that every job rests on
''' </summary>
Public Class HashHelperTests

  ''' <summary>
  ''' Each row pairs a type index with the standard digest of "abc" in that algorithm: 0 MD5, 1
  ''' SHA-1, 2 SHA-256, 3 SHA-384, 4 SHA-512, 5 CRC32. The CRC32 digest is the only uppercase one,
  ''' so both paths must give it in that case.
  ''' </summary>
  <Theory>
  <InlineData(0, "900150983cd24fb0d6963f7d28e17f72")>
  <InlineData(1, "a9993e364706816aba3e25717850c26c9cd0d89d")>
  <InlineData(2, "ba7816bf8f01cfea414140de5dae2223b00361a396177a9cb410ff61f20015ad")>
  <InlineData(3, "cb00753f45a35e8bb5a03d699ac65007272c32ab0eded1631a8b605a43ff5bed8086072ba1e7cc2358baeca134c825a7")>
  <InlineData(4, "ddaf35a193617abacc417349ae20413112e6fa4e89a97ea20a9eeee64b55d39a2192992a274fc1a836ba3c23a3feebbd454d4423643ce80e2a9ac94fa54ca49f")>
  <InlineData(5, "352441C2")>
  Public Sub EachType_GivesItsKnownDigest_ForAFileAndForText(p_iType As Integer, p_sDigest As String)
    ' A size of 0 hashes the whole file, so the file path must agree byte for byte with the text
    ' path.
    Assert.Equal(p_sDigest, HashHelper.ComputeFileHash(p_iType, TempFile("abc.txt", "abc"), 0))
    Assert.Equal(p_sDigest, HashHelper.ComputeTextHash("abc", p_iType))
  End Sub

  <Theory>
  <InlineData(0)>
  <InlineData(1)>
  <InlineData(2)>
  <InlineData(3)>
  <InlineData(4)>
  Public Sub ASize_HashesOnlyTheFilesFirstBytes_OrAllOfAShorterFile(p_iType As Integer)
    ' Size 3 on "abcdef" hashes just "abc". Size 10 on a 3-byte file stops at the end of the file
    ' instead of failing.
    Assert.Equal(HashHelper.ComputeTextHash("abc", p_iType), HashHelper.ComputeFileHash(p_iType, TempFile("abcdef.txt", "abcdef"), 3))
    Assert.Equal(HashHelper.ComputeTextHash("abc", p_iType), HashHelper.ComputeFileHash(p_iType, TempFile("abc.txt", "abc"), 10))
  End Sub

  <Fact>
  Public Sub Crc32_FromThePathAndFromCrc32Table_Agree_OverSeveralBlocks()
    ' An upper bound of 10000 gives 10001 bytes. The fixed seed 7 makes the data the same on every
    ' run.
    Dim l_baBytes(10000) As Byte
    Dim l_oRandom As New Random(7)
    l_oRandom.NextBytes(l_baBytes)
    Dim l_sPath As String = TempFile("data.bin", "")
    File.WriteAllBytes(l_sPath, l_baBytes)
    ' Hex drops leading zeros, so the path-based result must use the same unpadded uppercase form.
    Assert.Equal(Hex(HashHelper.Crc32Table.Compute(l_baBytes)), HashHelper.ComputeCrc32(l_sPath))
  End Sub

  <Theory>
  <InlineData(0)>
  <InlineData(1)>
  <InlineData(2)>
  <InlineData(3)>
  <InlineData(4)>
  <InlineData(5)>
  Public Sub AMissingFile_GivesTheErrorResult(p_iType As Integer)
    ' A random name that was never created is a path that surely does not exist.
    Assert.Equal("Error!", HashHelper.ComputeFileHash(p_iType, Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()), 0))
  End Sub

  <Fact>
  Public Sub AnOutOfRangeType_GivesAnEmptyResult()
    ' 6 is one past the last type, so neither entry point gives a digest.
    Assert.Equal(String.Empty, HashHelper.ComputeFileHash(6, TempFile("abc.txt", "abc"), 0))
    Assert.Equal(String.Empty, HashHelper.ComputeTextHash("abc", 6))
  End Sub

End Class
