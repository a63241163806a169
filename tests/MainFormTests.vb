Imports Microsoft.Win32

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The main form as the program starts it, under Mono on an X display, with a registry folder of
''' the tests' own (MONO_REGISTRY_PATH).
''' </summary>
Public Class MainFormTests
    ''' <summary>
    ''' These are the keys decodeKey must produce from the 15-byte numbers that writeProducts
    ''' stores, so a change to either the bytes or the character table in Definitions.Info has to be
    ''' mirrored here.
    ''' </summary>
    Const windowsKey As String = "KQ6MT-9VRHX-GB7YC-PD8W2-M34JF"
    Const officeKey As String = "HV2CR-7PXJ9-QG4WB-TM6DY-38KFC"

    ''' <summary>
    ''' The shared constructor runs before any test of this class, so every registry read and write
    ''' goes to a folder of this process under the temp directory, apart from other runs.
    ''' </summary>
    Shared Sub New()
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", IO.Path.Combine(IO.Path.GetTempPath(), "GetMyKeysBack.Tests." & Process.GetCurrentProcess().Id))
    End Sub

    ''' <summary>
    ''' DoEvents lets the Load handler and pending messages run, so loadLanguage and loadFields have
    ''' finished before a test looks at the form.
    ''' </summary>
    Private Shared Function startForm() As frmMain
        Dim form As New frmMain
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    'A digital product id whose bytes 52 to 66 hold the given number
    Private Shared Function productId(ByVal length As Integer, ByVal ParamArray number As Byte()) As Byte()
        ' Length must be at least 52 plus the count of given bytes, 67 for the 15 used here, or
        ' CopyTo throws; all other bytes stay zero, and decodeKey reads only offsets 52 to 66.
        Dim id(length - 1) As Byte
        number.CopyTo(id, 52)
        Return id
    End Function

    ''' <summary>
    ''' CreateSubKey also opens existing keys, so repeated calls rewrite the same values; only the
    ''' Windows entry gets an owner, which is why only the first scanned product shows an owner
    ''' node.
    ''' </summary>
    Private Shared Sub writeProducts()
        Using reg = Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion")
            reg.SetValue("ProductName", "Windows 7 Professional")
            reg.SetValue("RegisteredOwner", "Erika Muster")
            reg.SetValue("DigitalProductId", productId(164, 83, 247, 245, 127, 69, 171, 200, 151, 195, 224, 206, 234, 7, 234, 1))
        End Using
        Using reg = Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Office\14.0\Registration\{90140000-0011-0000-0000-0000000FF1CE}")
            reg.SetValue("ProductName", "Microsoft Office Professional Plus 2010")
            reg.SetValue("DigitalProductID", productId(1272, 9, 212, 63, 162, 91, 41, 1, 220, 238, 253, 28, 179, 91, 110, 1))
        End Using
        'A product without a digital product id is left out
        Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Office\14.0\Registration\{NoProductId}").SetValue("ProductName", "Left out")
    End Sub

    <Fact>
    Public Sub StartsWithGermanTextsAndTheSupportedSoftware()
        Using form = startForm()
            Assert.Equal("Get My Keys Back 2", form.Text)
            Assert.Equal("Schlüssel suchen", form.tsbScan.Text)
            Assert.Equal("Informationen", form.tabInfo.Text)
            Assert.Equal("Wählen Sie ihre Sprache:", form.lblSelLanguage.Text)
            ' Same order as the Info constructor adds them.
            Assert.Equal({"Microsoft Windows", "Microsoft Office"}, form.lstSupSoftware.Items.Cast(Of String)())
            Assert.Equal("Deutsch", form.cboLanguages.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ScanShowsEachProductWithOwnerAndDecodedKey()
        writeProducts()
        Using form = startForm()
            form.tsbScan.PerformClick()

            Dim nodes = form.trvKeys.Nodes
            ' Two nodes, because addKey skips the product without an id; Windows comes first
            ' because getKeys reads it before the Office keys.
            Assert.Equal(2, nodes.Count)
            Assert.Equal("Windows 7 Professional", nodes(0).Text)
            ' The owner node precedes the key node because refreshNodes adds it first.
            Assert.Equal({"Registriert für Erika Muster", windowsKey}, nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
            Assert.Equal("Microsoft Office Professional Plus 2010", nodes(1).Text)
            Assert.Equal({officeKey}, nodes(1).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
            ' Scanning hides and then shows the button again.
            Assert.True(form.tsbScan.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub NoProductsGiveAnEmptyList()
        ' With False a missing key does not throw; without these keys getKeys returns at the
        ' Nothing checks for both branches.
        Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\Microsoft", False)
        Assert.Empty(New Definitions.Info().getKeys())
    End Sub

    <Fact>
    Public Sub CopyPutsTheSelectedKeyOnTheClipboard()
        writeProducts()
        Using form = startForm()
            ' No node is selected yet, so tsbCopy_Click swallows the null reference and the
            ' clipboard keeps its text.
            Clipboard.SetText("before")
            form.tsbCopy.PerformClick()
            Assert.Equal("before", Clipboard.GetText())

            form.tsbScan.PerformClick()
            ' LastNode is the key node with image index 1; the owner node is the first child.
            form.trvKeys.SelectedNode = form.trvKeys.Nodes(0).LastNode
            form.tsbCopy.PerformClick()
            Assert.Equal(windowsKey, Clipboard.GetText())
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingEnglishIsSavedAndShownAtTheNextStart()
        'Closes the restart message, which is modal
        Dim messages As Integer = 0
        ' The tick runs while the modal message loop is active and closes every open form other
        ' than frmMain, which here is the restart message, counting each.
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each open In Application.OpenForms.Cast(Of Form).Where(Function(f) Not TypeOf f Is frmMain).ToList()
                                        messages += 1
                                        open.Close()
                                    Next
                                End Sub
        closer.Start()
        Try
            Using form = startForm()
                ' loadFields sets the combo text while msg is still False, so no message appears
                ' on load.
                Assert.Equal(0, messages)
                ' Setting the text to a listed item fires SelectedIndexChanged, which saves and
                ' shows the message; Show blocks until the timer closes it.
                form.cboLanguages.Text = "English"
                Assert.Equal(1, messages)
            End Using
            Assert.Equal("English", GetMyKeysBack.My.Settings.Sprache)

            ' loadLanguage reads the setting saved by the first form.
            Using form = startForm()
                Assert.Equal("Find Keys", form.tsbScan.Text)
                Assert.Equal("Information", form.tabInfo.Text)
                Assert.Equal("English", form.cboLanguages.Text)
            End Using
        Finally
            closer.Dispose()
            ' Saving German again keeps later tests and runs starting in German.
            GetMyKeysBack.My.Settings.Sprache = "Deutsch"
            GetMyKeysBack.My.Settings.Save()
        End Try
    End Sub

    <Fact>
    Public Sub LinksHandOnAnAddressInEachLanguage()
        ' OnLinkClicked is protected, so reflection raises LinkClicked as a real click would.
        Dim linkClicked = GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Try
            For Each language In New Langugages.Sprachen().Languages
                GetMyKeysBack.My.Settings.Sprache = language
                Using form = startForm()
                    For Each link In {form.lnkVisitProject, form.lblReportBugs, form.lblContactMe}
                        Try
                            linkClicked.Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
                        Catch ex As Reflection.TargetInvocationException When TypeOf ex.InnerException Is ComponentModel.Win32Exception
                            'Mono opens no address (see README); an empty one fails earlier, with InvalidOperationException
                        End Try
                    Next
                End Using
            Next
        Finally
            ' Only the in-memory value is reset, since this test never calls Save.
            GetMyKeysBack.My.Settings.Sprache = "Deutsch"
        End Try
    End Sub
End Class
