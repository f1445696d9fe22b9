Imports System.ComponentModel
Imports System.IO
Imports System.Reflection
Imports System.Resources
Imports System.Text.RegularExpressions

Public Class ResourceTests

    ''' <summary>
    ''' The program's own sources (src/*.vb), found by walking up from the test's folder.
    ''' </summary>
    Private Shared Function SourceFiles() As String()
        Dim dir = New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        ' Climbs from the test's output folder until a parent holds src/NorroNor.vbproj; past the
        ' root Parent is Nothing, the loop ends and the assert below fails the test.
        While dir IsNot Nothing AndAlso Not File.Exists(Path.Combine(dir.FullName, "src", "NorroNor.vbproj"))
            dir = dir.Parent
        End While
        Assert.NotNull(dir)
        Return Directory.GetFiles(Path.Combine(dir.FullName, "src"), "*.vb", SearchOption.AllDirectories)
    End Function

    Private Shared Function Matches(pattern As String) As List(Of Match)
        ' Runs the pattern over the whole text of each source file and flattens the matches into
        ' one list, so a key read in several places appears several times until Distinct.
        Return SourceFiles().SelectMany(Function(f) Regex.Matches(File.ReadAllText(f), pattern).Cast(Of Match)()).ToList()
    End Function

    ' The two ways the code reads a text: rs.GetString("Key") on a language ResXResourceSet, and Util.GetResxMessage("Key").
    Private Const KeyRead As String = "(?:\.GetString|GetResxMessage)\(""(\w+)""\)"

    <Fact>
    Public Sub EveryKeyTheCodeReadsHasATextInTheLanguageFile()
        Dim keys = Matches(KeyRead).Select(Function(m) m.Groups(1).Value).Distinct().ToList()
        ' The floor stops a broken pattern or folder search, which would find no keys, from
        ' letting the emptiness check below pass with nothing checked.
        Assert.True(keys.Count > 200, "only " & keys.Count & " keys found in src")
        Using rs As New ResXResourceSet(Global.NorroNor.My.Resources.langFile)
            ' ResXResourceSet.GetString returns Nothing for a key the file lacks, so a missing key
            ' and an empty text both fail here.
            Assert.Empty(keys.Where(Function(k) String.IsNullOrWhiteSpace(rs.GetString(k))))
        End Using
    End Sub

    <Fact>
    Public Sub TextsUsedAsFormatsKeepTheirSlots()
        ' Only keys read as the first argument of String.Format count; the lazy [\w.]*? takes a
        ' receiver such as rs or Util. before GetString or GetResxMessage.
        Dim keys = Matches("String\.Format\(\s*[\w.]*?" & KeyRead).Select(Function(m) m.Groups(1).Value).Distinct().ToList()
        Assert.Contains("DefaultRdclCopyrightLbl", keys)
        Using rs As New ResXResourceSet(Global.NorroNor.My.Resources.langFile)
            For Each k In keys
                Assert.Contains("{0}", rs.GetString(k))
                ' Formatting with two arguments must change the text, which proves each format
                ' text holds a slot; a slot above {1} would make String.Format throw instead.
                Assert.NotEqual(rs.GetString(k), String.Format(rs.GetString(k), "A", "B"))
            Next
            Assert.Equal("La tarea 7 fue asignada al usuario ANA.", String.Format(rs.GetString("AssingTaskAssingDoItAlert"), 7, "ANA"))
        End Using
    End Sub

    <Fact>
    Public Sub EmbeddedLanguageServesEveryDeclaredKeyAsTheFileDoes()
        ' Every static String property of the generated InboundLang class, public or not, is one
        ' declared key that must match the language file by name.
        Dim props = GetType(Global.NorroNor.My.Resources.InboundLang).GetProperties(BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public).
            Where(Function(p) p.PropertyType Is GetType(String)).ToList()
        Assert.True(props.Count > 400)
        Using rs As New ResXResourceSet(Global.NorroNor.My.Resources.langFile)
            For Each p In props
                Assert.Equal(rs.GetString(p.Name), CStr(p.GetValue(Nothing)))
                Assert.False(String.IsNullOrWhiteSpace(CStr(p.GetValue(Nothing))), p.Name)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub DesignersFindEveryImageAndImageListTheyRead()
        For Each f In SourceFiles().Where(Function(x) x.EndsWith(".designer.vb", StringComparison.OrdinalIgnoreCase))
            Dim text = File.ReadAllText(f)
            Dim form = Regex.Match(text, "Partial Class (\w+)").Groups(1).Value
            ' The designer's Partial Class name, prefixed with NorroNor., finds the form type in
            ' the program's assembly, whose resources the ComponentResourceManager reads.
            Dim res = If(form = "", Nothing, New ComponentResourceManager(GetType(MDIParent1).Assembly.GetType("NorroNor." & form)))
            For Each m As Match In Regex.Matches(text, "Me\.(\w+)\.ImageStream = CType\(resources\.GetObject\(""([\w.]+)""\)")
                Dim list As New ImageList With {.ImageStream = CType(res.GetObject(m.Groups(2).Value), ImageListStreamer)}
                ' Collects the indices given to SetKeyName for this list; the stream must hold
                ' more images than the highest index, e.g. indices 0 to 4 need at least 5.
                Dim used = Regex.Matches(text, "Me\." & m.Groups(1).Value & "\.Images\.SetKeyName\((\d+)").Cast(Of Match)().Select(Function(k) CInt(k.Groups(1).Value))
                Assert.True(list.Images.Count > used.Max(), form & "." & m.Groups(1).Value)
            Next
            For Each m As Match In Regex.Matches(text, "resources\.GetObject\(""([\w.]+)""\), System\.Drawing\.Image\)")
                Assert.IsAssignableFrom(Of Drawing.Image)(res.GetObject(m.Groups(1).Value))
            Next
            ' Images read by name from project resources must exist as static properties of
            ' My.Resources.Resources and return an Image.
            For Each m As Match In Regex.Matches(text, "My\.Resources\.(?:Resources\.)?(\w+)")
                Dim p = GetType(Global.NorroNor.My.Resources.Resources).GetProperty(m.Groups(1).Value, BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public)
                Assert.IsAssignableFrom(Of Drawing.Image)(p.GetValue(Nothing))
            Next
        Next
    End Sub

End Class
