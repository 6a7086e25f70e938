' Declares an empty public class BaseForm, with strict and explicit typing enabled.
Option Strict On
Option Explicit On
Public Class BaseForm

End Class
