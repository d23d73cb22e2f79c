' Declares a handler signature that takes a sender and TabPageChangeEventArgs.
Option Explicit On 
Option Strict On
Public Delegate Sub SelectedTabPageChangeEventHandler(ByVal sender As Object, ByVal e As TabPageChangeEventArgs)
