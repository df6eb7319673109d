Public Enum ServicePccType As Integer
        ''' <summary>
        ''' Members are numbered from 0 in order, so pccUnknown is the default value.
        ''' </summary>
        pccUnknown
        lockMap
        uploadMap
        askLock
        getMapVer
        getMapUrl
        getLockState
        getLockpeo
        getAllMapver
        getLockedMap
End Enum
