' Keeps a most-recently-used file list behind a ToolStripMenuItem, saves it to an XML file and
' reports problems through an event instead of throwing. Callers add paths with AddItem, and Load
' and Save move the list to and from the XML file. AddItem, Clear and a successful Load rebuild
' the drop-down from the in-memory list through buildMenu. The drop-down shows at most MaxItems
' numbered entries, and when more are held, an extra entry opens a modal dialog listing them all.
' Picking an entry in the menu or the dialog raises mruItemClick with the full path, while read or
' write failures raise MruError.
Imports System.Xml
Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.Data
Imports System.Drawing



Namespace BrariLio
Public Class MRUMenu

    ''' <summary>
    ''' Holds one remembered path; being a structure, list searches such as IndexOf compare items by
    ''' value, so two items with the same path count as equal.
    ''' </summary>
    Private Structure MruItem
        Private _FilePath As String
        Public Property FilePath As String
            Get
                Return _FilePath
            End Get
            Set(value As String)
                _FilePath = value
            End Set
        End Property

        Public ReadOnly Property Name As String
            Get
                Dim beforeEllipses As Integer = 3
                ' With the default Width of 35, maxLength is 31, so a 50-character path becomes
                ' its first 3 characters, the ellipsis and its last 31 characters, 35 characters
                ' in all; shorter paths are returned whole.
                Dim maxLength As Integer = Width - beforeEllipses - 1
                Dim str As String = FilePath
                If FilePath.Length - maxLength > 0 Then
                    str = FilePath.Substring(0, beforeEllipses) & "…" &
                          FilePath.Substring(FilePath.Length - maxLength)
                End If
                Return str
            End Get
        End Property
    End Structure

    ''' <summary>
    ''' Error report carried by MruError; it is a plain structure, not an Exception, so nothing is
    ''' thrown and the handler reads ErrorType, message and the innerException text.
    ''' </summary>
    Public Structure MruException

        Public Enum MruErrorType
            FileNotFound = 1
            FileWontOpen = 2
            NoSave = 3
            NonExistantDir = 4
        End Enum

        Private _ErrorType As MruErrorType
        Public Property ErrorType As MruErrorType
            Get
                Return _ErrorType
            End Get
            Set(value As MruErrorType)
                _ErrorType = value
            End Set
        End Property

        Public innerException As String
        Public message As String
    End Structure

    Private _MruList As New List(Of MruItem)
    Private WithEvents _menuItem As ToolStripMenuItem
    Private _mru As ToolStripMenuItem
    ''' <summary>
    ''' Shared, so changing Width alters the shortened names of every MRUMenu instance, not just
    ''' one.
    ''' </summary>
    Private Shared _width As Integer
    Private _FileName As String
    Private _MaxItems As Integer
    Private _showClear As Boolean = True
    Private _showClearText As String = "Cancella Files Recenti"
    Private _validate As Boolean = True
    Private _storeRelativePaths As Boolean = False
    Private _owner As Form
    Private WithEvents _frm As New Form
    Private WithEvents _listbox As New ListBox
    Private _tt As New System.Windows.Forms.ToolTip
    Private WithEvents _btnClear As New Button
    Private WithEvents _btnOpen As New Button

    Public Shared Property Width() As Integer
        Get
            ' Zero counts as unset and becomes 35 on first read, so a width of 0 can't be kept.
            If _width = 0 Then
                _width = 35
            End If
            Return _width
        End Get
        Set(value As Integer)
            _width = value
        End Set
    End Property

    Public Property FileName() As String
        Get
            Dim mruFile = _FileName
            ' An empty or unset name falls back to P2D_recent.xml in the Data folder under the
            ' application directory.
            If mruFile Is Nothing Or mruFile = "" Then
                mruFile = System.IO.Path.Combine(My.Application.Info.DirectoryPath & "\Data\", "P2D_recent.xml")
            End If
            Return mruFile
        End Get
        Set(value As String)
            _FileName = value
        End Set
    End Property

    Public Property MaxItems() As Integer
        Get
            ' Zero means unset and turns into 10 when read.
            If _MaxItems = 0 Then
                _MaxItems = 10
            End If
            Return _MaxItems
        End Get
        Set(value As Integer)
            _MaxItems = value
            ' The menu is rebuilt at once so the numbered entries and the more entry follow the
            ' new limit.
            buildMenu()
        End Set
    End Property

    ''' <summary>
    ''' The setter also replaces the caption, so assigning without a title sets "Cancella File
    ''' Recenti", not the field's initial text; nothing is rebuilt, so the change shows at the next
    ''' rebuild.
    ''' </summary>
    Public Property ShowClearRecent(Optional title As String = "Cancella File Recenti") As Boolean
        Get
            Return _showClear
        End Get
        Set(value As Boolean)
            _showClear = value
            _showClearText = title
        End Set
    End Property

    ''' <summary>
    ''' When False, Load keeps entries whose files no longer exist.
    ''' </summary>
    Public Property Validate() As Boolean
        Get
            Return _validate
        End Get
        Set(value As Boolean)
            _validate = value
        End Set
    End Property

    ''' <summary>
    ''' When True, Save writes paths relative to the parent of the application folder and Load
    ''' expands them back.
    ''' </summary>
    Public Property StoreRelativePaths() As Boolean
        Get
            Return _storeRelativePaths
        End Get
        Set(value As Boolean)
            _storeRelativePaths = value
        End Set
    End Property

    Public Sub New(ByVal RecentMenu As ToolStripMenuItem, ByVal owner As Form)
        _owner = owner
        _MruList.Clear()
        _mru = RecentMenu
        ' Replace makes this item take the place of the matching item when its menu is merged into
        ' another.
        _mru.MergeAction = MergeAction.Replace
        ' The list is empty here, so the first build leaves the menu disabled.
        buildMenu()
    End Sub

    Public Sub AddItem(ByVal filePath As String)
        ' Matching is exact and case-sensitive; a known path is moved to the top instead of
        ' duplicated. The list is never trimmed, so entries beyond MaxItems stay, are saved and
        ' appear in the full list dialog.
        Dim ItemPosition As Integer = itemExists(filePath)
        If ItemPosition >= 0 Then
            _MruList.RemoveAt(ItemPosition)
        End If
        Dim NewItem As New MruItem
        NewItem.FilePath = filePath
        _MruList.Insert(0, NewItem)
        buildMenu()

    End Sub

    Public Sub Load()
        If IO.File.Exists(FileName) Then

            Dim doc As New XmlDocument
            Try
                doc.Load(FileName)
                ' Entries are appended to the current list without clearing it, and each item
                ' element must carry a path attribute.
                For Each node As XmlNode In doc.GetElementsByTagName("mruList").Item(0).ChildNodes
                    Dim itemPath As String = node.Attributes("path").Value
                    If _storeRelativePaths Then itemPath = transformPath(itemPath, False)
                    ' Entries failing fileExists are dropped silently, which happens only while
                    ' Validate is True.
                    If fileExists(itemPath) Then
                        Dim newItem As New MruItem
                        newItem.FilePath = itemPath
                        _MruList.Add(newItem)
                    End If
                Next
                buildMenu()
            Catch ex As System.Xml.XmlException
                Dim xml_ex As New MruException
                xml_ex.ErrorType = MruException.MruErrorType.FileWontOpen
                xml_ex.innerException = ex.Message
                xml_ex.message = "Error opening the MRU Settings File"
                RaiseEvent MruError(xml_ex)
            End Try

        Else
            ' If the save file doesn't exist
            ' Just clear the list and build empty menu
            Dim filenot_ex As New MruException
            ' The missing file is only reported; the list and the menu are left untouched.
            filenot_ex.ErrorType = MruException.MruErrorType.FileNotFound
            filenot_ex.innerException = "File: " & FileName
            filenot_ex.message = "The MRU Settings file could not be found"
            RaiseEvent MruError(filenot_ex)
        End If
    End Sub

    Public Sub Clear()
        ' Only a Yes answer empties the list; the XML file is not touched, so Save must run to
        ' persist the change.
        If MsgBox("Sei sicuro di rimuovere i file recenti?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "QualaRen") = MsgBoxResult.Yes Then
            _MruList.Clear()
            buildMenu()
        End If
    End Sub

    Public Sub Save()
        ' The folder is not created; when it is missing nothing is written and NonExistantDir is
        ' reported.
        If System.IO.Directory.Exists(IO.Path.GetDirectoryName(FileName)) Then
            Dim doc As New XmlDocument
            ' This is the layout Load reads back: a declaration, an mruList root and one item
            ' element with a path attribute per entry, all entries included.
            doc.AppendChild(doc.CreateXmlDeclaration("1.0", Nothing, Nothing))
            Dim root As XmlElement = doc.CreateElement("mruList")
            For Each item As MruItem In _MruList
                Dim xmlItem As XmlElement = doc.CreateElement("item")
                Dim attr As XmlAttribute = doc.CreateAttribute("path")
                Dim itemPath As String = item.FilePath    ' make relative here
                If _storeRelativePaths Then itemPath = transformPath(itemPath, True)
                attr.Value = itemPath
                xmlItem.Attributes.Append(attr)
                root.AppendChild(xmlItem)
            Next
            doc.AppendChild(root)
            Try
                doc.Save(FileName)
            Catch ex As Exception
                Dim xml_ex As New MruException
                xml_ex.ErrorType = MruException.MruErrorType.NoSave
                ' Any write failure becomes NoSave; the null-conditional call adds nothing when
                ' there is no inner exception.
                xml_ex.innerException = ex.Message & vbCr & ex.InnerException?.ToString()
                xml_ex.message = "Unable to save the MRU list to file"
                RaiseEvent MruError(xml_ex)
            End Try
        Else
            Dim diSave_ex As New MruException
            diSave_ex.ErrorType = MruException.MruErrorType.NonExistantDir
            diSave_ex.innerException = "Path: " & IO.Path.GetDirectoryName(FileName)
            diSave_ex.message = "Path to file doesn't exist"
            RaiseEvent MruError(diSave_ex)
        End If
    End Sub

    ' showFullList 
    '   Create elements for display of full mru list
    '   and call display method
    '   called from "More..." menu item
    Public Sub showFullList()
        ' A new form and list box are made on each call, and because the fields are WithEvents
        ' their Handles bindings move to the new instances; the buttons and the tooltip are single
        ' objects reused every time.
        _frm = New Form
        _listbox = New ListBox
        _frm.Height = 300
        _frm.FormBorderStyle = FormBorderStyle.SizableToolWindow
        _frm.Text = _owner.Text & " | Recent List"
        _frm.StartPosition = FormStartPosition.CenterParent
        _frm.Font = _owner.Font

        _listbox.IntegralHeight = False
        _listbox.Anchor = AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top Or AnchorStyles.Bottom
        ' The list stops 40 pixels above the client bottom, and the buttons are placed 10 pixels
        ' below it.
        _listbox.Height = _frm.ClientSize.Height - 40
        _listbox.Width = _frm.Width
        _listbox.BorderStyle = BorderStyle.None
        _listbox.Font = _owner.Font
        _listbox.BackColor = Color.White
        _listbox.Margin = New Padding(5)
        _frm.Controls.Add(_listbox)

        ' initialize tooltip
        _tt.ToolTipTitle = "Files full absolute path"
        _tt.UseAnimation = True
        _tt.UseFading = True

        ' initialize buttons
        _btnClear.Text = "&Cancella"
        _btnClear.Top = _listbox.Bottom + 10
        _btnClear.Left = 10
        _btnClear.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        _frm.Controls.Add(_btnClear)

        _btnOpen.Text = "&Apri"
        _btnOpen.Top = _listbox.Bottom + 10
        _btnOpen.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        _frm.Controls.Add(_btnOpen)

        ' values to determine listbox width
        Dim NewElement As DataRow
        Dim DTmruList As New DataTable
        DTmruList.Columns.Add("Name")
        DTmruList.Columns.Add("Path")
        Dim name As String
        Dim maxWidth As Integer = 0

        For Each mItem As MruItem In _MruList
            Dim w As Integer
            ' Numbers follow list position, matching the numbers shown in the drop-down.
            Dim n As Integer = _MruList.IndexOf(mItem) + 1
            name = n.ToString & "  " & mItem.Name
            Using g As Graphics = _frm.CreateGraphics()
                ' MeasureString returns a Single that is rounded into the Integer; the widest row
                ' decides the form width.
                w = g.MeasureString(name, _listbox.Font).Width
            End Using
            If w > maxWidth Then
                maxWidth = w
            End If
            NewElement = DTmruList.NewRow
            NewElement.Item("Name") = name
            NewElement.Item("Path") = mItem.FilePath
            DTmruList.Rows.Add(NewElement)
        Next

        ' Set form, list and buttons position and dimensions 
        _listbox.DataSource = DTmruList
        _listbox.DisplayMember = "Name"
        _listbox.ValueMember = "Path"
        _frm.Width = maxWidth + _frm.Padding.Left + _frm.Padding.Right + 20

        _btnOpen.Left = _frm.Width - _btnOpen.Width - 25

        ' The sized form becomes the minimum, so the dialog can grow but not shrink.
        _frm.MinimumSize = _frm.Size

        ' Show form
        _frm.ShowDialog(_owner)
        ' A closed modal form is not disposed by itself; the two reused buttons are taken off first.
        _frm.Controls.Remove(_btnClear)
        _frm.Controls.Remove(_btnOpen)
        _frm.Dispose()
    End Sub
    ''' <summary>
    ''' With the application in C:\Apps\Tool, C:\Apps\Docs\a.txt becomes Docs\a.txt and
    ''' C:\Data\x.txt becomes ..\Data\x.txt; expanding joins them to C:\Apps\Tool\.. and gives back
    ''' the originals.
    ''' </summary>
    Private Function transformPath(filePath As String, Optional Relative As Boolean = True) As String

        Dim p As String = ""
        Dim pa As String = My.Application.Info.DirectoryPath

        If Relative = True Then
            Dim f As String() = filePath.Split("\")
            Dim b As String() = pa.Split("\")

            ' names are only equal so far if drives are equal (or both are UNC, share not compared);
            ' a path on another drive is kept whole
            If f(0) <> b(0) Then
                Return filePath
            End If

            ' find number of path segments to remove (path goes up to common path, at most the
            ' parent of the application folder, from which the path is taken)
            Dim iSame As Integer
            ' The bound of Min minus 2 caps the shared prefix at the application folder's parent;
            ' when no segment differs, iSame ends at Min minus 1, e.g. 2 for the examples above.
            For iSame = 1 To Math.Min(f.Length, b.Length) - 2
                If f(iSame) <> b(iSame) Then
                    Exit For
                End If
            Next

            ' add a .. for each segment to back up
            For i As Integer = 1 To b.Length - (iSame + 1)
                p &= "..\"
            Next

            ' rejoin rest of path
            p = p & String.Join("\", f, iSame, f.Length - iSame)
        Else
            ' Expand
            p = IO.Path.GetFullPath(IO.Path.Combine(pa, "..", filePath))
        End If

        Return p
    End Function
    Private Function fileExists(filePath As String) As Boolean
        ' With validation off every path is accepted without touching the disk.
        If Not _validate Then
            Return True
        End If
        Return IO.File.Exists(filePath)
    End Function

    ''' <summary>
    ''' Returns the index of the first exact, case-sensitive match, or -1 when absent or the list is
    ''' empty.
    ''' </summary>
    Private Function itemExists(filepath As String) As Integer
        Dim itemPosition As Integer = -1
        If _MruList.Count = 0 Then
            Return itemPosition
        End If
        For counter As Integer = 0 To _MruList.Count - 1
            If _MruList(counter).FilePath = filepath Then
                itemPosition = counter
                Exit For
            End If
        Next
        Return itemPosition
    End Function

    Private Sub buildMenu()

        Dim item As MruItem
        Dim Element As ToolStripMenuItem
        Dim menuNumber As Integer = 1
        ' The drop-down is cleared and rebuilt from scratch, so every call reflects the current
        ' list.
        _mru.DropDownItems.Clear()
        For Each item In _MruList
            Element = _mru.DropDownItems.Add(menuNumber.ToString & " " & item.Name, Nothing, AddressOf mruClick)
            ' The text shows the shortened Name, while Tag and tooltip keep the full path that
            ' mruClick passes on.
            Element.Tag = item.FilePath
            Element.ToolTipText = item.FilePath
            Element.DisplayStyle = ToolStripItemDisplayStyle.Text
            ' Stops once the entry at position MaxItems has been added.
            If (_MruList.IndexOf(item) + 1) = MaxItems Then Exit For
            menuNumber += 1
        Next

        If _MruList.Count > MaxItems Then
            ' The more entry appears only when the list holds more entries than MaxItems.
            _mru.DropDownItems.Add("Altri …", Nothing, AddressOf showFullList)
        End If

        If _MruList.Count > 0 And (_showClear = True) Then
            ' A "-" text item is turned into a separator by the ToolStrip.
            _mru.DropDownItems.Add("-")
            _mru.DropDownItems.Add(_showClearText, Nothing, AddressOf Clear)
        End If

        ' An empty list disables the parent menu item.
        _mru.Enabled = (_MruList.Count <> 0)
    End Sub

    Private Sub openSelected()
        ' Raise mruItemClick with selected item value
        _frm.Hide()
        _frm.Close()
        RaiseEvent mruItemClick(_listbox.SelectedValue)
    End Sub

    ''' <summary>
    ''' Carries the full path of the chosen entry.
    ''' </summary>
    Public Event mruItemClick(mruPath As String)    ' for app

    Private Sub mruClick(sender As ToolStripMenuItem, e As EventArgs)
        ' Tag holds the full path set in buildMenu; the typed sender is accepted through VB
        ' delegate relaxation.
        RaiseEvent mruItemClick(sender.Tag) ' for app
    End Sub

    Public Event MruError(ex As MruException)

    '   --------------------------------------------------------
    '   Following Event handlers and methods used to  handle
    '   Recent List selection in Full List Dialog
    '   --------------------------------------------------------

    '   --------------------------------------------------------
    '   Listbox Events, Click / Double Click
    '   -   show tooltip on click
    '   -   load document on double click 
    '   ---
    Private Sub mruListDoubleClick(sender As Object, e As EventArgs) Handles _listbox.DoubleClick
        ' Handle double click on full list item

        ' Load selected item
        _frm.Hide()
        _frm.Close()
        RaiseEvent mruItemClick(_listbox.SelectedValue)
    End Sub

    Private Sub mruListClick(sender As Object, e As EventArgs) Handles _listbox.SelectedIndexChanged
        Dim tipText As String = _listbox.SelectedValue.ToString
        ' A DataRowView text means binding is not finished yet, so no tooltip is shown.
        If tipText = "System.Data.DataRowView" Then Exit Sub
        ' The full path is shown at the dialog's bottom-left corner for 2000 ms.
        _tt.Show(tipText, _frm, 0, _frm.Height, 2000)
    End Sub

    '   --------------------------------------------------------
    '   Keyboard Events ( from Listbox ) 
    '   -   manage Esc and Enter keys pressed
    '   ---

    Private Sub _frm_KeyPressed(sender As Object, e As KeyEventArgs) Handles _frm.KeyUp
        ' Escape closes the dialog without raising any event.
        If e.KeyCode = Keys.Escape Then _frm.Close() : Exit Sub
    End Sub

    Private Sub _listbox_KeyPressed(sender As Object, e As KeyEventArgs) Handles _listbox.KeyUp
        If e.KeyCode = Keys.Escape Then _frm.Close()
        ' Enter opens the selection just as a double click does.
        If e.KeyCode = Keys.Enter Then openSelected()
    End Sub


    '   --------------------------------------------------------
    '   Button Click events 
    '   ---

    Private Sub _btnClear_Click(sender As Object, e As EventArgs) Handles _btnClear.Click
        ' Uses the same confirmation as the menu's clear entry.
        Clear()
    End Sub

    Private Sub _btnOpen_Click(sender As Object, e As EventArgs) Handles _btnOpen.Click
        ' Raises mruItemClick with the selected path and closes the dialog.
        openSelected()
    End Sub

End Class
End Namespace
