Namespace User

    ''' <summary>
    ''' 사용자 관리 옵션에서 로그인을 불허하는 방식.
    ''' </summary>
    Public Enum DisableLoginType As Integer
        ''' <summary>
        ''' 로그인을 허락하지 않음.
        ''' </summary>
        disable_login = 0
        ''' <summary>
        ''' 로그인을 허용함.
        ''' </summary>
        do_not_disable_login = 1
    End Enum

    ''' <summary>
    ''' 기존의 사용자 계정을 변경하는 방식.
    ''' </summary>
    Public Enum RenameType As Integer
        ''' <summary>
        ''' 입력된 사용자 계정의 이름으로 입력된 사용자 계정을 변경함.
        ''' </summary>
        keep_name = 0
        ''' <summary>
        ''' 사용자 계정의 이름을 사용자로그인명으로 변경함.
        ''' </summary>
        copy_login_name = 1
    End Enum
End Namespace
