''' <summary>
''' An OPMODE variable never assigned holds 0, which is ADD.
''' The forms name the same two modes in their own words: every name for a new entry is 0 and
''' every name for changing an existing one is 1, so a form opened with one name and tested with
''' another sees the same mode.
''' </summary>
Public Enum OPMODE
    ADD = 0
    UPDATE = 1
    NEW_MODE = ADD
    OP_NEW = ADD
    InsertMode = ADD
    ADDNEW = ADD
    CREATEMODE = ADD
    MODIFY_ENTRY = UPDATE
    OP_EDIT = UPDATE
    UpdateMode = UPDATE
    EDIT = UPDATE
    EDITMODE = UPDATE
End Enum
