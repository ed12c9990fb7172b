' The backdrop behind settings, as TRIAL_BACK is behind Trial and Trialover; settings closes it with its X.
Public Class Activation

End Class
