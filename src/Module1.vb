Module Module1
    Sub Main()
        Dim lpEntryInfo As Global.MelreRia.Class1.INTERNET_CACHE_ENTRY_INFOA

        Dim lpGroupId As Long = 0

        Dim cbCacheEntryInfoSize As Int32 = 0
        Dim cbCacheEntryInfoBufferSize As Int32 = 0

        Dim lpCacheEntryInfoBuffer As IntPtr = IntPtr.Zero
        Dim hEnumHandle As IntPtr = IntPtr.Zero
        Dim bDone As Boolean = False
        hEnumHandle = Global.MelreRia.Class1.FindFirstUrlCacheGroup(0, 0, IntPtr.Zero, 0, lpGroupId, IntPtr.Zero)

        ' Only a failed group search (no handle) with an error other than "no more items" (259)
        ' does nothing. With no groups the group loop is skipped and the entries are still deleted.
        If hEnumHandle.Equals(IntPtr.Zero) And Not 259.Equals(Runtime.InteropServices.Marshal.GetLastWin32Error()) Then

        Else
            Do While Not hEnumHandle.Equals(IntPtr.Zero)
                bDone = Global.MelreRia.Class1.DeleteUrlCacheGroup(lpGroupId, 2, System.IntPtr.Zero)

                ' A failed delete that sets error 2 moves on to the next group, and the exit test
                ' below reads that step's result.
                If Not bDone And 2.Equals(Runtime.InteropServices.Marshal.GetLastWin32Error()) Then
                    ' Retrieve the group id of the next cache group
                    bDone = Global.MelreRia.Class1.FindNextUrlCacheGroup(hEnumHandle, lpGroupId, IntPtr.Zero)
                End If

                ' The loop ends only after a failure with last error 259 or 2; any other failure
                ' deletes the same group id again.
                If Not bDone And (259.Equals(Runtime.InteropServices.Marshal.GetLastWin32Error()) Or 2.Equals(Runtime.InteropServices.Marshal.GetLastWin32Error())) Then
                    Exit Do
                End If
            Loop

            'Enumerate the cache subkeys
            hEnumHandle = Global.MelreRia.Class1.FindFirstUrlCacheEntry(1, IntPtr.Zero, cbCacheEntryInfoSize)
            'If the call to FindFirstUrlCacheEntry finds no items then exit
            If hEnumHandle.Equals(IntPtr.Zero) And 259.Equals(Runtime.InteropServices.Marshal.GetLastWin32Error()) Then
                Exit Sub
            End If

            ' The first call passed no buffer, so it only reported the size the first entry needs.
            cbCacheEntryInfoBufferSize = cbCacheEntryInfoSize
            lpCacheEntryInfoBuffer = Runtime.InteropServices.Marshal.AllocHGlobal(cbCacheEntryInfoBufferSize)

            hEnumHandle = Global.MelreRia.Class1.FindFirstUrlCacheEntry(1, lpCacheEntryInfoBuffer, cbCacheEntryInfoSize)
            Do While True
                lpEntryInfo = CType(Runtime.InteropServices.Marshal.PtrToStructure(lpCacheEntryInfoBuffer, _
                    GetType(Global.MelreRia.Class1.INTERNET_CACHE_ENTRY_INFOA)), Global.MelreRia.Class1.INTERNET_CACHE_ENTRY_INFOA)
                Dim succeded As Boolean

                ' FindNextUrlCacheEntry overwrites this with the size it needed, so it is restored
                ' on every pass.
                cbCacheEntryInfoSize = cbCacheEntryInfoBufferSize 'Reuse the rather large buffer we allocated for the cache entry
                succeded = Global.MelreRia.Class1.DeleteUrlCacheEntry(lpEntryInfo.lpszSourceUrlName)

                If Not succeded Then
                End If

                succeded = Global.MelreRia.Class1.FindNextUrlCacheEntry(hEnumHandle, lpCacheEntryInfoBuffer, cbCacheEntryInfoSize)

                If Not succeded And 259.Equals(Runtime.InteropServices.Marshal.GetLastWin32Error()) Then
                    Exit Do
                End If


                'if allocated buffer was not large enough then
                '   cbCacheEntryInfoSize > cbCacheEntryInfoBuffer and last fail
                If (Not succeded And cbCacheEntryInfoSize > cbCacheEntryInfoBufferSize) Then
                    cbCacheEntryInfoBufferSize = cbCacheEntryInfoSize
                    lpCacheEntryInfoBuffer = Runtime.InteropServices.Marshal.ReAllocHGlobal(lpCacheEntryInfoBuffer, New System.IntPtr(cbCacheEntryInfoBufferSize))
                    ' The entry read into the grown buffer is deleted at the top of the next pass.
                    succeded = Global.MelreRia.Class1.FindNextUrlCacheEntry(hEnumHandle, lpCacheEntryInfoBuffer, cbCacheEntryInfoSize)
                End If
            Loop
            ' The early Exit Sub returns before any allocation, so nothing else needs freeing.
            Runtime.InteropServices.Marshal.FreeHGlobal(lpCacheEntryInfoBuffer)
        End If
    End Sub

End Module
