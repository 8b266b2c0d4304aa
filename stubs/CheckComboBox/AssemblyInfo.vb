' Stand-in for the outside library CheckComboBox, which is not in the repository and no registry serves.
