''' <summary>
''' Re-post a list update from the worker thread to the UI thread.
''' </summary>
Public Delegate Sub AddItemInvoker(lv As Object, thumbIndex As Integer, strFileName As String, strFilePath As String)
Public Delegate Sub SetItemColumnInvoker(lv As Object, ctr As Integer, strText As String)
Public Delegate Sub SetLatePropertyInvoker(ctl As Object, target As Object, strText As String)
