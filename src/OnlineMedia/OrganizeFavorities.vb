' Lets the user edit three favorites lists (TV, Radio, Newspaper), each kept as name/data pairs in
' its own key under HKEY_LOCAL_MACHINE\SOFTWARE\OnlineMedia\Favorities. On load, each grid is
' emptied and refilled from its key, with the value name in column 0 and its data in column 1.
' Save rebuilds each key from the current grid rows and then closes the form, while Cancel closes
' without writing anything. Load and save use the same three key paths, so saved edits appear the
' next time the form opens.
Imports Telerik.WinControls
Imports Microsoft.Win32
Public Class OrganizeFavorities


    Private Sub RadGridViewTV_Initialized(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadGridViewTV.Initialized

    End Sub

    ''' <summary>
    ''' Each key is deleted before it is recreated, so rows removed from a grid also disappear from
    ''' the registry. Passing False to DeleteSubKey lets the first save run even when the key does
    ''' not exist yet.
    ''' </summary>
    Private Sub RadButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadButtonSave.Click
        Dim xRegKeyTV As RegistryKey
        Dim xRowInfoTV As Telerik.WinControls.UI.GridViewDataRowInfo
        Dim xRegKeyRadio As RegistryKey
        Dim xRowInfoRadio As Telerik.WinControls.UI.GridViewDataRowInfo
        Dim xRegKeyNewspaper As RegistryKey
        Dim xRowInfoNewspaper As Telerik.WinControls.UI.GridViewDataRowInfo
        'save TV stations into registry
        Registry.LocalMachine.DeleteSubKey("SOFTWARE\OnlineMedia\Favorities\TV", False)
        xRegKeyTV = Registry.LocalMachine.CreateSubKey("SOFTWARE\OnlineMedia\Favorities\TV")
        For Each xRowInfoTV In Me.RadGridViewTV.Rows
            ' The column 0 text becomes the value name and column 1 becomes the data, with an
            ' empty cell stored as "". If two rows share a name, the later row overwrites the
            ' earlier value.
            xRegKeyTV.SetValue(CStr(xRowInfoTV.Cells(0).Value), If(xRowInfoTV.Cells(1).Value, ""))
        Next
        xRegKeyTV.Close()
        'save Radio stations into registry
        Registry.LocalMachine.DeleteSubKey("SOFTWARE\OnlineMedia\Favorities\Radio", False)
        xRegKeyRadio = Registry.LocalMachine.CreateSubKey("SOFTWARE\OnlineMedia\Favorities\Radio")
        For Each xRowInfoRadio In Me.RadGridViewRadio.Rows
            xRegKeyRadio.SetValue(CStr(xRowInfoRadio.Cells(0).Value), If(xRowInfoRadio.Cells(1).Value, ""))
        Next
        xRegKeyRadio.Close()
        'save Newspaper stations into registry
        Registry.LocalMachine.DeleteSubKey("SOFTWARE\OnlineMedia\Favorities\Newspaper", False)
        xRegKeyNewspaper = Registry.LocalMachine.CreateSubKey("SOFTWARE\OnlineMedia\Favorities\Newspaper")
        For Each xRowInfoNewspaper In Me.RadGridViewNewspaper.Rows
            xRegKeyNewspaper.SetValue(CStr(xRowInfoNewspaper.Cells(0).Value), If(xRowInfoNewspaper.Cells(1).Value, ""))
        Next
        xRegKeyNewspaper.Close()
        Me.Close()
    End Sub

    Private Sub RadButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadButtonCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The grids are cleared first so that rows already in the grids are not added to a second
    ''' time.
    ''' </summary>
    Private Sub OrganizeFavorities_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim xRegKey As RegistryKey
        Dim xValues() As String
        Dim xV As Integer

        'set grid empty
        Do While RadGridViewTV.Rows.Count > 0
            ' Rows are removed from the end, so the index of each row still to be deleted stays
            ' valid.
            Me.RadGridViewTV.Rows(Me.RadGridViewTV.Rows.Count - 1).Delete()
        Loop
        Do While RadGridViewRadio.Rows.Count > 0
            Me.RadGridViewRadio.Rows(Me.RadGridViewRadio.Rows.Count - 1).Delete()
        Loop
        Do While RadGridViewNewspaper.Rows.Count > 0
            Me.RadGridViewNewspaper.Rows(Me.RadGridViewNewspaper.Rows.Count - 1).Delete()
        Loop
        'fill favorities
        xRegKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\OnlineMedia\Favorities\TV", True)
        ' OpenSubKey returns Nothing when the key is missing, which leaves that grid empty.
        If Not xRegKey Is Nothing Then
            xValues = xRegKey.GetValueNames
            ' When the key has no values, GetUpperBound returns -1 and the loop body does not run.
            For xV = 0 To xValues.GetUpperBound(0)
                Me.RadGridViewTV.Rows.Add(xValues(xV), xRegKey.GetValue(xValues(xV)))
            Next
            xRegKey.Close()
        End If
        xRegKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\OnlineMedia\Favorities\Radio", True)
        If Not xRegKey Is Nothing Then
            xValues = xRegKey.GetValueNames
            For xV = 0 To xValues.GetUpperBound(0)
                Me.RadGridViewRadio.Rows.Add(xValues(xV), xRegKey.GetValue(xValues(xV)))
            Next
            xRegKey.Close()
        End If
        xRegKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\OnlineMedia\Favorities\Newspaper", True)
        If Not xRegKey Is Nothing Then
            xValues = xRegKey.GetValueNames
            For xV = 0 To xValues.GetUpperBound(0)
                Me.RadGridViewNewspaper.Rows.Add(xValues(xV), xRegKey.GetValue(xValues(xV)))
            Next
            xRegKey.Close()
        End If
    End Sub

End Class
