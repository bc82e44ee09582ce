' Stand-in for the outside library CrystalDecisions: see README.
