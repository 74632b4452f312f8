/*
 * Numbers the physical quantity categories that the codes in UnitConstants belong to; UnitIDs
 * receives one through its hidden _UnitType setter to choose which codes it lists. Categories run
 * from 1 to 58 with no gaps. The highest, 58, is one below the first unit code, 59, so a category
 * number and a unit code never share a value.
 */
#pragma warning disable 1591

namespace Pelrenor.GeoMedia.PCSS
{
    /// <summary>
    /// Represents the UnitTypeConstants enumeration.
    /// </summary>
    public enum UnitTypeConstants
    {
        
        /// <summary>
        /// Category IDs start at 1. They must stay in step with the unit blocks in UnitConstants.
        /// </summary>
        igUnitDistance = 1,
        
        /// <summary>
        /// Angle, category 2, matches the second unit block, codes 77 to 82.
        /// </summary>
        igUnitAngle = 2,
        
        igUnitMass = 3,
        
        igUnitTime = 4,
        
        igUnitTemperature = 5,
        
        igUnitElectricCharge = 6,
        
        igUnitLuminousIntensity = 7,
        
        igUnitAmountOfSubstance = 8,
        
        igUnitSolidAngle = 9,
        
        /// <summary>
        /// Angular acceleration opens the derived categories at 10, and its units begin at 111,
        /// right after solid angle's 110.
        /// </summary>
        igUnitAngularAcceleration = 10,
        
        igUnitAngularMomentum = 11,
        
        igUnitAngularVelocity = 12,
        
        igUnitArea = 13,
        
        igUnitBodyForce = 14,
        
        igUnitCoefficientOfThermalExpansion = 15,
        
        igUnitDensity = 16,
        
        igUnitElectricalCapacitance = 17,
        
        igUnitElectricalConductance = 18,
        
        igUnitElectricalFieldStrength = 19,
        
        /// <summary>
        /// Inductance is numbered among the electrical categories, although its unit value sits
        /// apart at 356.
        /// </summary>
        igUnitElectricalInductance = 20,
        
        igUnitElectricalPotential = 21,
        
        igUnitElectricalResistance = 22,
        
        igUnitEnergy = 23,
        
        igUnitEntropy = 24,
        
        igUnitFilmCoefficient = 25,
        
        igUnitForce = 26,
        
        igUnitForcePerArea = 27,
        
        igUnitForcePerDistance = 28,
        
        igUnitFrequency = 29,
        
        igUnitHeatCapacity = 30,
        
        igUnitHeatFluxPerArea = 31,
        
        igUnitHeatFluxPerDistance = 32,
        
        igUnitHeatSource = 33,
        
        igUnitIlluminance = 34,
        
        igUnitLinearAcceleration = 35,
        
        igUnitLinearPerAngular = 36,
        
        igUnitLinearVelocity = 37,
        
        igUnitLuminousFlux = 38,
        
        igUnitMagneticFieldStrength = 39,
        
        igUnitMagneticFlux = 40,
        
        igUnitMagneticFluxDensity = 41,
        
        igUnitMassFlowRate = 42,
        
        igUnitMassMomentOfInertia = 43,
        
        igUnitMassPerArea = 44,
        
        igUnitMassPerLength = 45,
        
        igUnitMomentum = 46,
        
        igUnitPerDistance = 47,
        
        igUnitPower = 48,
        
        igUnitQuantityOfElectricity = 49,
        
        igUnitRadiantIntensity = 50,
        
        igUnitRotationalStiffness = 51,
        
        igUnitSecondMomentOfArea = 52,
        
        igUnitThermalConductivity = 53,
        
        igUnitDynamicViscosity = 54,
        
        igUnitKinematicViscosity = 55,
        
        igUnitVolume = 56,
        
        /// <summary>
        /// Volume flow rate is category 57, yet its units begin at 347, after scalar's code 346. So
        /// category order and unit-block order swap for the last two categories.
        /// </summary>
        igUnitVolumeFlowRate = 57,
        
        /// <summary>
        /// Scalar is the last category; its unit value is igScalarNull.
        /// </summary>
        igUnitScalar = 58,
    }
}
