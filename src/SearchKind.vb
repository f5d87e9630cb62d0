''' <summary>
''' Two filter enums, each with 전체 as its third member, value 2.
''' </summary>
Public Enum SearchKindOfAge
    짝수
    홀수
    전체
End Enum

Public Enum SearchKindOfSex
    여자
    남자
    전체
End Enum
