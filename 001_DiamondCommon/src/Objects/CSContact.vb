Namespace Objects


End Namespace
