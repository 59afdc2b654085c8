''' <summary>
''' Declares three ANSI kernel32 functions that query a drive by its root path: its type, its volume
''' label, serial number and file system, and its cluster-based free and total space. None of them
''' is called here, so callers pass the root path and read the results from the ByRef Integer
''' arguments. For GetVolumeInformation, the caller must fill each string buffer to at least the
''' size it passes, and then trim it. Integer is 32 bits here, so the existing capacity formula can
''' overflow: 8 sectors × 512 bytes × 1,000,000 clusters = 4,096,000,000, above 2,147,483,647.
''' </summary>
Module Module2
    '============================================================================================================
    ' 获取磁盘类型
    '------------------------------------------------------------------------------------------------------------
    ' 返回值 1 不存在这个盘符
    '   2 软盘驱动器
    '   3 硬盘驱动器
    '   4 网络驱动器
    '   5 光驱
    '============================================================================================================

    Declare Function GetDriveType Lib "kernel32" Alias "GetDriveTypeA" (ByVal nDrive As String) As Integer

    '============================================================================================================
    ' 获取磁盘卷标
    '------------------------------------------------------------------------------------------------------------
    ' lpRootPathName 磁盘名称(如: "C:\")
    ' lpVolumeNameBuffer 用于接收磁盘卷标字符串
    ' nVolumeNameSize 需要获取的字符长度
    ' lpVolumeSerialNumber 用于接收磁盘序列号
    ' lpMaximumComponentLength 用于接收文件名的最大长度
    ' lpFileSystemFlags 用于接收文件系统信息(如: FILE_CASE_SENSITIVE_SEARCH,
    ' FILE_CASE_PRESERVED_NAMES,FILE_PERSISTENT_ACLS,
    ' FILE_COMPRESSED_VOLUME)
    ' lpFileSystemNameBuffer 用于接收文件系统名称(如:FAT,FAT32,NTFS)
    ' nFileSystemNameSize 需要获取的字符长度
    '============================================================================================================

    Declare Function GetVolumeInformation Lib "kernel32" Alias "GetVolumeInformationA" (ByVal lpRootPathName As String, ByVal lpVolumeNameBuffer As String, ByVal nVolumeNameSize As Integer, ByRef lpVolumeSerialNumber As Integer, ByRef lpMaximumComponentLength As Integer, ByRef lpFileSystemFlags As Integer, ByVal lpFileSystemNameBuffer As String, ByVal nFileSystemNameSize As Integer) As Integer

    '============================================================================================================
    ' 获取指定驱动器的空间信息
    '------------------------------------------------------------------------------------------------------------
    ' lpRootPathName 磁盘名称(如:"C:\")
    ' lpSectorsPerCluster 一个簇中的扇区数
    ' lpBytesPerSector 用于接收每扇区字节数
    ' lpNumberOfFreeClusters 用于接收空簇数
    ' lpTotalNumberOfClusters 用于接收总簇数
    ' 磁盘的容量等于lpSectorsPerCluster*lpBytesPerSector*lpTotalNumberOfClusters
    ' 磁盘的剩余空间等于lpSectorsPerCluster*lpBytesPerSector*lpNumberOfFreeClusters
    '============================================================================================================

    Declare Function GetDiskFreeSpace Lib "kernel32" Alias "GetDiskFreeSpaceA" (ByVal lpRootPathName As String, ByRef lpSectorsPerCluster As Integer, ByRef lpBytesPerSector As Integer, ByRef lpNumberOfFreeClusters As Integer, ByRef lpTotalNumberOfClusters As Integer) As Integer

End Module
