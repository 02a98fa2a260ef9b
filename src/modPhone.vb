''' <summary>
''' Holds application-wide state as public fields that other code reads and writes directly. This
''' state covers list-of-values lookup settings, office contact details, a staff record and per-area
''' privilege strings. It also hashes passwords with PBKDF2-SHA256 and checks an entered password
''' against a stored value, which may be either hashed or plain text.
''' </summary>
Module modPhone
    Public myLOV_ID As String
    Public myLOV_Name As String
    Public myLOV_Key As String
    Public myLOV_Fields As String
    Public myLOV_Table As String
    Public myLOV_Search_Label As String
    Public myLOV_Title As String
    Public par_Table As String
    Public par_Name As String
    Public par_ID As String
    Public myReABusinessID As String
    Public myRASpecificationID As String
    Public myCheckBusiness As String

    Public OfficeName As String
    Public CEO As String
    Public Address As String
    Public Email As String
    Public Telephone As String
    Public Website As String

    Public staffID As String
    Public staffName As String
    Public staffGroup As String
    Public staffLocked As String
    Public staffPass As String
    Public staffDept As Integer

    'staff privileges
    Public priv_staffgroupID As String
    ''' <summary>
    ''' Each privilege is kept as a String; this module does not fix which values are valid.
    ''' </summary>
    Public priv_desc As String
    Public priv_svctype As String
    Public priv_cp As String
    Public priv_model As String
    Public priv_fault As String
    Public priv_wtystatus As String
    Public priv_customer As String
    Public priv_staff As String
    Public priv_tech As String
    Public priv_repairstatus As String
    Public priv_repl As String
    Public priv_spec As String
    Public priv_repairs As String
    Public priv_business As String
    Public priv_reassigned As String
    Public priv_staffgroup As String
    Public priv_dept As String
    Public priv_log As String

    ''' <summary>
    ''' A password is kept as "PBKDF2:salt:hash" (SHA-256, Base64), never as plain text. Each call
    ''' without a salt makes a new random one.
    ''' </summary>
    Public Function HashPassword(ByVal password As String, Optional ByVal salt As String = Nothing) As String
        ' A missing salt means a new password: 16 random bytes (indexes 0 to 15) become a
        ' 24-character Base64 salt. Passing an existing salt instead reproduces the same hash for
        ' the same password.
        If salt Is Nothing Then
            Dim bytes(15) As Byte
            Using rng As New System.Security.Cryptography.RNGCryptoServiceProvider()
                rng.GetBytes(bytes)
            End Using
            salt = Convert.ToBase64String(bytes)
        End If
        ' The salt must be valid Base64, or FromBase64String throws. The 32-byte key encodes to 44
        ' Base64 characters, giving "PBKDF2:", 24 salt characters, ":" and 44 hash characters.
        Using kdf As New System.Security.Cryptography.Rfc2898DeriveBytes(password, Convert.FromBase64String(salt), 10000, System.Security.Cryptography.HashAlgorithmName.SHA256)
            Return "PBKDF2:" & salt & ":" & Convert.ToBase64String(kdf.GetBytes(32))
        End Using
    End Function

    ''' <summary>
    ''' A password stored before hashing began is still compared as it stands, until it is changed.
    ''' </summary>
    Public Function PasswordMatches(ByVal password As String, ByVal stored As String) As Boolean
        ' A stored value without the prefix is compared directly with the entered password.
        If Not stored.StartsWith("PBKDF2:") Then Return password = stored
        ' Base64 never contains ":", so element 1 of the split is the whole salt. Rehashing the
        ' entered password with that salt and comparing the full strings confirms a match.
        Return HashPassword(password, stored.Split(":"c)(1)) = stored
    End Function

End Module
