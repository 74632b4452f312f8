#pragma warning disable 1591

namespace Pelrenor.GeoMedia.PCSS
{
    /// <summary>
    /// Represents the UnitConstants enumeration.
    /// </summary>
    public enum UnitConstants
    {
        
        /// <summary>
        /// Values are fixed by the COM type library and must not be renumbered, because callers
        /// pass them as raw integers.
        /// </summary>
        igDistanceMeter = 59,
        
        /// <summary>
        /// Codes do not follow size order: nanometer (60) comes before millimeter (61), and
        /// kilometer (63) comes after centimeter (62). Comparing two codes therefore says nothing
        /// about which unit is larger.
        /// </summary>
        igDistanceNanometer = 60,
        
        igDistanceMillimeter = 61,
        
        igDistanceCentimeter = 62,
        
        igDistanceKilometer = 63,
        
        /// <summary>
        /// The imperial distance units run on from inch at 64 with no break after the metric ones,
        /// so no range test separates metric from imperial distance codes.
        /// </summary>
        igDistanceInch = 64,
        
        igDistanceFoot = 65,
        
        igDistanceYard = 66,
        
        igDistanceMile = 67,
        
        /// <summary>
        /// The enum carries only codes, so nothing here states what base length tenth, hundredth
        /// and thousandth are fractions of.
        /// </summary>
        igDistanceTenth = 68,
        
        igDistanceHundredth = 69,
        
        igDistanceThousandth = 70,
        
        igDistanceRod = 71,
        
        igDistancePole = 72,
        
        igDistanceLink = 73,
        
        igDistanceChain = 74,
        
        igDistancePoint = 75,
        
        /// <summary>
        /// Furlong closes the distance block, so 59 through 76 gives 18 distance members. Further
        /// distance codes appear only later: foot and inch symbols at 360 and 361, and nautical
        /// mile, kilofoot and survey units from 65538.
        /// </summary>
        igDistanceFurlong = 76,
        
        /// <summary>
        /// Angle units start right after the last distance unit, so each category is one contiguous
        /// block from this point on.
        /// </summary>
        igAngleRadian = 77,
        
        /// <summary>
        /// These are the plain-name forms of degree, minute and second. Their symbol forms sit at
        /// 357 to 359, and combined formats sit at 65536 and 65553, so a test for degrees has to
        /// consider both 78 and 357.
        /// </summary>
        igAngleDegree = 78,
        
        igAngleMinute = 79,
        
        igAngleSecond = 80,
        
        igAngleGradian = 81,
        
        /// <summary>
        /// Revolution ends the angle block, which holds six members from 77 through 82.
        /// </summary>
        igAngleRevolution = 82,
        
        /// <summary>
        /// Mass block, running from 83 through 94.
        /// </summary>
        igMassKilogram = 83,
        
        /// <summary>
        /// Kilogram, not gram, opens the mass block at 83, so the first member of a block is not
        /// always its smallest unit.
        /// </summary>
        igMassGram = 84,
        
        igMassMilligram = 85,
        
        igMassMegagram = 86,
        
        igMassGrain = 87,
        
        igMassSlug = 88,
        
        igMassPoundMass = 89,
        
        igMassSlinch = 90,
        
        igMassOunce = 91,
        
        igMassMetricTon = 92,
        
        igMassLongTon = 93,
        
        igMassShortTon = 94,
        
        /// <summary>
        /// Time block, running from 95 through 102.
        /// </summary>
        igTimeSecond = 95,
        
        /// <summary>
        /// Within time, millisecond (101) and nanosecond (102) come after year (100), so time codes
        /// are not ordered by duration either.
        /// </summary>
        igTimeMinute = 96,
        
        igTimeHour = 97,
        
        igTimeDay = 98,
        
        igTimeWeek = 99,
        
        igTimeYear = 100,
        
        igTimeMillisecond = 101,
        
        igTimeNanosecond = 102,
        
        /// <summary>
        /// Temperature block, running from 103 through 106.
        /// </summary>
        igTemperatureKelvin = 103,
        
        igTemperatureFahrenheit = 104,
        
        /// <summary>
        /// The spelling Celcius is part of the member name and recurs in the thermal expansion and
        /// thermal conductivity members. Code that refers to these by name must use it exactly as
        /// written.
        /// </summary>
        igTemperatureCelcius = 105,
        
        igTemperatureRankine = 106,
        
        /// <summary>
        /// Single-unit categories follow, one value each from 107 through 110.
        /// </summary>
        igElectricChargeAmpere = 107,
        
        /// <summary>
        /// For the first nine categories, the blocks follow category order exactly, from distance
        /// (category 1) at 59 through solid angle (category 9) at 110. Luminous intensity, category
        /// 7, accordingly falls at 108.
        /// </summary>
        igLuminousIntensityCandela = 108,
        
        igAmountOfSubstanceMole = 109,
        
        igSolidAngleSteradian = 110,
        
        /// <summary>
        /// The derived categories from here on keep the order of UnitTypeConstants, starting with
        /// angular acceleration.
        /// </summary>
        igAngularAccelerationRadianPerSqrSecond = 111,
        
        igAngularAccelerationDegreePerSqrSecond = 112,
        
        igAngularAccelerationCyclePerSqrSecond = 113,
        
        /// <summary>
        /// Angular momentum, category 11, has a single unit, so its whole block is the one code
        /// 114.
        /// </summary>
        igAngularMomentumKilogramSqrMeterPerSecond = 114,
        
        /// <summary>
        /// Angular velocity spans 115 to 123 in groups of three: radian, cycle and degree, each
        /// taken per second, per minute and per hour.
        /// </summary>
        igAngularVelocityRadianPerSecond = 115,
        
        igAngularVelocityRadianPerMinute = 116,
        
        igAngularVelocityRadianPerHour = 117,
        
        igAngularVelocityCyclePerSecond = 118,
        
        igAngularVelocityCyclePerMinute = 119,
        
        igAngularVelocityCyclePerHour = 120,
        
        igAngularVelocityDegreePerSecond = 121,
        
        igAngularVelocityDegreePerMinute = 122,
        
        igAngularVelocityDegreePerHour = 123,
        
        /// <summary>
        /// Area block, from 124 through 132; hectare is added later at 362.
        /// </summary>
        igAreaSquareMeter = 124,
        
        igAreaSquareMillimeter = 125,
        
        igAreaSquareCentimeter = 126,
        
        igAreaSquareKilometer = 127,
        
        igAreaSquareInch = 128,
        
        igAreaSquareFoot = 129,
        
        igAreaSquareYard = 130,
        
        igAreaSquareMile = 131,
        
        igAreaAcre = 132,
        
        /// <summary>
        /// Body force begins directly after acre at 132, with no gap. A block's end is therefore
        /// known only from the first code of the next block.
        /// </summary>
        igBodyForceNewtonPerCubicMeter = 133,
        
        igBodyForceNewtonPerCubicCentimeter = 134,
        
        igBodyForceNewtonPerCubicMillimeter = 135,
        
        igBodyForceKilonewtonPerCubicMeter = 136,
        
        igBodyForcePoundForcePerCubicInch = 137,
        
        igBodyForcePoundForcePerCubicFoot = 138,
        
        igCoefficientOfThermalExpansionPerKelvin = 139,
        
        igCoefficientOfThermalExpansionPerCelcius = 140,
        
        igCoefficientOfThermalExpansionPerFahrenheit = 141,
        
        igCoefficientOfThermalExpansionPerRankine = 142,
        
        igDensityKilogramPerCubicMeter = 143,
        
        igDensityKilogramPerCubicMillimeter = 144,
        
        igDensityKilogramPerCubicCentimeter = 145,
        
        igDensityPoundMassPerCubicFoot = 146,
        
        igDensityPoundMassPerCubicInch = 147,
        
        igDensitySlugPerCubicFoot = 148,
        
        igDensitySlinchPerCubicInch = 149,
        
        /// <summary>
        /// Capacitance, conductance and field strength are categories 17 to 19, at codes 150 to
        /// 152. Category 20, inductance, is skipped here, so potential (category 21) follows
        /// directly at 153.
        /// </summary>
        igElectricalCapacitanceFarad = 150,
        
        igElectricalConductanceSiemens = 151,
        
        igElectricalFieldStrengthVoltPerMeter = 152,
        
        igElectricalPotentialVolt = 153,
        
        igElectricalResistanceOhm = 154,
        
        /// <summary>
        /// Energy runs from 155 to 165 and mixes SI, imperial, erg and electron volt units in one
        /// block.
        /// </summary>
        igEnergyJoule = 155,
        
        igEnergyMicrojoule = 156,
        
        igEnergyKilojoule = 157,
        
        igEnergyWattSecond = 158,
        
        igEnergyWattHour = 159,
        
        igEnergyKilowattHour = 160,
        
        igEnergyInchPoundForce = 161,
        
        igEnergyFootPoundForce = 162,
        
        igEnergyBtu = 163,
        
        igEnergyErg = 164,
        
        igEnergyElectronVolt = 165,
        
        igEntropyJoulePerKelvin = 166,
        
        igFilmCoefficientWattPerSqrMeterKelvin = 167,
        
        igFilmCoefficientBtuPerHourSqrFootFahrenheit = 168,
        
        igFilmCoefficientFootPoundPerSqrFootFahrenheit = 169,
        
        igFilmCoefficientInchPoundPerSqrInchFahrenheit = 170,
        
        /// <summary>
        /// Force block, running from 171 through 177.
        /// </summary>
        igForceNewton = 171,
        
        igForceNanonewton = 172,
        
        igForceMillinewton = 173,
        
        igForceKilonewton = 174,
        
        igForcePoundForce = 175,
        
        igForceDyne = 176,
        
        igForceKip = 177,
        
        /// <summary>
        /// Force per area block, from 178 through 188; newton per square millimeter is added later
        /// at 363.
        /// </summary>
        igForcePerAreaPascal = 178,
        
        igForcePerAreaMillipascal = 179,
        
        igForcePerAreaKilopascal = 180,
        
        igForcePerAreaMegapascal = 181,
        
        igForcePerAreaPoundForcePerSqrInch = 182,
        
        igForcePerAreaKipPerSqrInch = 183,
        
        igForcePerAreaPoundForcePerSqrFoot = 184,
        
        igForcePerAreaKipPerSqrFoot = 185,
        
        igForcePerAreaBar = 186,
        
        igForcePerAreaMillibar = 187,
        
        igForcePerAreaAtmosphere = 188,
        
        /// <summary>
        /// Force per distance runs from 189 to 198, ending on two dyne-based units.
        /// </summary>
        igForcePerDistanceNewtonPerMeter = 189,
        
        igForcePerDistanceNewtonPerMillimeter = 190,
        
        igForcePerDistanceNewtonPerCentimeter = 191,
        
        igForcePerDistanceKilonewtonPerMeter = 192,
        
        igForcePerDistancePoundForcePerInch = 193,
        
        igForcePerDistancePoundForcePerFoot = 194,
        
        igForcePerDistanceKipPerInch = 195,
        
        igForcePerDistanceKipPerFoot = 196,
        
        igForcePerDistanceDynePerMeter = 197,
        
        igForcePerDistanceDynePerMillimeter = 198,
        
        /// <summary>
        /// Frequency, category 29, has three codes, 199 to 201: per second, per minute and per
        /// hour.
        /// </summary>
        igFrequencyPerSecond = 199,
        
        igFrequencyPerMinute = 200,
        
        igFrequencyPerHour = 201,
        
        igHeatCapacityJoulePerKilogramKelvin = 202,
        
        igHeatCapacityBtuPerPoundMassFahrenheit = 203,
        
        igHeatFluxPerAreaWattPerSqrMeter = 204,
        
        igHeatFluxPerAreaKilowattPerSqrMeter = 205,
        
        igHeatFluxPerAreaInchPoundForcePerSecondSqrInch = 206,
        
        igHeatFluxPerAreaFootPoundForcePerSecondSqrFoot = 207,
        
        igHeatFluxPerAreaBtuPerHourSqrFoot = 208,
        
        igHeatFluxPerAreaHorsepowerPerSqrFoot = 209,
        
        igHeatFluxPerDistanceWattPerMeter = 210,
        
        igHeatFluxPerDistanceKilowattPerMeter = 211,
        
        igHeatFluxPerDistanceMicrowattPerMeter = 212,
        
        igHeatFluxPerDistanceMicrowattPerMillimeter = 213,
        
        igHeatFluxPerDistanceInchPoundForcePerSecondInch = 214,
        
        igHeatFluxPerDistanceBtuPerHourFoot = 215,
        
        igHeatFluxPerDistanceHorsepowerPerFoot = 216,
        
        igHeatSourceWattPerCubicMeter = 217,
        
        igHeatSourceKilowattPerCubicMeter = 218,
        
        igHeatSourceInchPoundForcePerSecondCubicInch = 219,
        
        igHeatSourceFootPoundForcePerSecondCubicFoot = 220,
        
        igHeatSourceBtuPerHourCubicFoot = 221,
        
        igHeatSourceHorsepowerPerCubicFoot = 222,
        
        /// <summary>
        /// Illuminance has the single code 223, between heat source and linear acceleration,
        /// matching categories 33, 34 and 35.
        /// </summary>
        igIlluminanceLux = 223,
        
        igLinearAccelerationMeterPerSqrSecond = 224,
        
        igLinearAccelerationKilometerPerSqrSecond = 225,
        
        igLinearAccelerationMillimeterPerSqrSecond = 226,
        
        igLinearAccelerationCentimeterPerSqrSecond = 227,
        
        igLinearAccelerationInchPerSqrSecond = 228,
        
        igLinearAccelerationFootPerSqrSecond = 229,
        
        igLinearAccelerationMilePerSqrSecond = 230,
        
        /// <summary>
        /// The two per-square-hour units come last in linear acceleration, after all
        /// per-square-second units, rather than next to units with the same length.
        /// </summary>
        igLinearAccelerationMilePerSqrHour = 231,
        
        igLinearAccelerationKilometerPerSqrHour = 232,
        
        igLinearPerAngularMeterPerRadian = 233,
        
        igLinearPerAngularMeterPerRevolution = 234,
        
        igLinearPerAngularMillimeterPerRevolution = 235,
        
        igLinearPerAngularInchPerRevolution = 236,
        
        igLinearPerAngularFootPerRevolution = 237,
        
        igLinearVelocityMeterPerSecond = 238,
        
        igLinearVelocityMillimeterPerSecond = 239,
        
        igLinearVelocityCentimeterPerSecond = 240,
        
        igLinearVelocityKilometerPerSecond = 241,
        
        igLinearVelocityKilometerPerHour = 242,
        
        igLinearVelocityInchPerSecond = 243,
        
        igLinearVelocityFootPerSecond = 244,
        
        igLinearVelocityMilePerSecond = 245,
        
        igLinearVelocityMilePerHour = 246,
        
        igLuminousFluxLumen = 247,
        
        igMagneticFieldStrengthAmperePerMeter = 248,
        
        igMagneticFluxWeber = 249,
        
        igMagneticFluxDensityTesla = 250,
        
        igMassFlowRateKilogramPerSecond = 251,
        
        igMassFlowRateGramPerSecond = 252,
        
        igMassFlowRateMegagramPerSecond = 253,
        
        igMassFlowRatePoundMassPerSecond = 254,
        
        igMassFlowRateSlugPerSecond = 255,
        
        igMassFlowRateSlinchPerSecond = 256,
        
        igMassMomentOfInertiaKilogramSqrMeter = 257,
        
        igMassMomentOfInertiaKilogramSqrMillimeter = 258,
        
        igMassMomentOfInertiaGramSqrMillimeter = 259,
        
        igMassMomentOfInertiaGramSqrCentimeter = 260,
        
        igMassMomentOfInertiaSlugSqrFoot = 261,
        
        igMassMomentOfInertiaSlugSqrInch = 262,
        
        igMassMomentOfInertiaSlinchSqrInch = 263,
        
        igMassMomentOfInertiaPoundMassSqrInch = 264,
        
        igMassMomentOfInertiaPoundMassSqrFoot = 265,
        
        igMassPerAreaKilogramPerSqrMeter = 266,
        
        igMassPerAreaKilogramPerSqrMillimeter = 267,
        
        igMassPerAreaGramPerSqrMillimeter = 268,
        
        igMassPerAreaGramPerSqrCentimeter = 269,
        
        igMassPerAreaSlugPerSqrInch = 270,
        
        igMassPerAreaSlugPerSqrFoot = 271,
        
        igMassPerAreaSlinchPerSqrInch = 272,
        
        igMassPerAreaPoundMassPerSqrInch = 273,
        
        igMassPerAreaPoundMassPerSqrFoot = 274,
        
        igMassPerLengthKilogramPerMeter = 275,
        
        igMassPerLengthKilogramPerMillimeter = 276,
        
        igMassPerLengthGramPerMillimeter = 277,
        
        igMassPerLengthGramPerCentimeter = 278,
        
        igMassPerLengthSlugPerInch = 279,
        
        igMassPerLengthSlugPerFoot = 280,
        
        igMassPerLengthSlinchPerInch = 281,
        
        igMassPerLengthPoundMassPerInch = 282,
        
        igMassPerLengthPoundMassPerFoot = 283,
        
        /// <summary>
        /// Momentum, category 46, has the single code 284, just before the inverse-distance block
        /// begins at 285.
        /// </summary>
        igMomentumKilogramMeterPerSecond = 284,
        
        /// <summary>
        /// Inverse distance units mirror the distance block, but with a per-mil entry where
        /// distance has thousandth, rod, pole and similar units.
        /// </summary>
        igPerDistancePerMeter = 285,
        
        igPerDistancePerNanometer = 286,
        
        igPerDistancePerMillimeter = 287,
        
        igPerDistancePerCentimeter = 288,
        
        igPerDistancePerKilometer = 289,
        
        igPerDistancePerInch = 290,
        
        igPerDistancePerFoot = 291,
        
        igPerDistancePerYard = 292,
        
        igPerDistancePerMile = 293,
        
        igPerDistancePerTenth = 294,
        
        igPerDistancePerHundredth = 295,
        
        /// <summary>
        /// Per-mil closes inverse distance at 296. That block, 285 through 296, has 12 members
        /// against 18 in distance.
        /// </summary>
        igPerDistancePerMil = 296,
        
        igPowerWatt = 297,
        
        igPowerKilowatt = 298,
        
        igPowerMicrowatt = 299,
        
        igPowerInchPoundForcePerSecond = 300,
        
        igPowerFootPoundForcePerSecond = 301,
        
        igPowerBtuPerHour = 302,
        
        igPowerHorsepower = 303,
        
        /// <summary>
        /// Quantity of electricity (category 49) and radiant intensity (category 50) each have one
        /// code, 304 and 305.
        /// </summary>
        igQuantityOfElectricityCoulomb = 304,
        
        igRadiantIntensityWattPerSteradian = 305,
        
        /// <summary>
        /// Rotational stiffness, 306 to 315, alternates per radian and per degree for each of five
        /// moment units. Within this block, even codes are per radian and odd codes are per degree.
        /// </summary>
        igRotationalStiffnessNewtonMeterPerRadian = 306,
        
        igRotationalStiffnessNewtonMeterPerDegree = 307,
        
        igRotationalStiffnessNewtonMillimeterPerRadian = 308,
        
        igRotationalStiffnessNewtonMillimeterPerDegree = 309,
        
        igRotationalStiffnessKilonewtonMeterPerRadian = 310,
        
        igRotationalStiffnessKilonewtonMeterPerDegree = 311,
        
        igRotationalStiffnessPoundForceInchPerRadian = 312,
        
        igRotationalStiffnessPoundForceInchPerDegree = 313,
        
        igRotationalStiffnessPoundForceFootPerRadian = 314,
        
        igRotationalStiffnessPoundForceFootPerDegree = 315,
        
        igSecondMomentOfAreaMeterToFourth = 316,
        
        igSecondMomentOfAreaMillimeterToFourth = 317,
        
        igSecondMomentOfAreaCentimeterToFourth = 318,
        
        igSecondMomentOfAreaInchToFourth = 319,
        
        igSecondMomentOfAreaFootToFourth = 320,
        
        igThermalConductivityWattPerMeterCelcius = 321,
        
        igThermalConductivityKilowattPerMeterCelcius = 322,
        
        igThermalConductivityBtuPerHourFahrenheit = 323,
        
        igThermalConductivityInchPoundForcePerSecondInchFahrenheit = 324,
        
        /// <summary>
        /// Dynamic viscosity covers 325 to 328 here; poise and centipoise are added later at 364
        /// and 365.
        /// </summary>
        igDynamicViscosityPascalSecond = 325,
        
        igDynamicViscosityKilopascalSecond = 326,
        
        igDynamicViscosityMegapascalSecond = 327,
        
        igDynamicViscosityPoundForceSecondPerSqrInch = 328,
        
        /// <summary>
        /// Kinematic viscosity, category 55, spans 329 to 333, and volume (category 56) follows at
        /// 334.
        /// </summary>
        igKinematicViscositySqrMeterPerSecond = 329,
        
        igKinematicViscositySqrMillimeterPerSecond = 330,
        
        igKinematicViscositySqrCentimeterPerSecond = 331,
        
        igKinematicViscositySqrInchPerSecond = 332,
        
        igKinematicViscositySqrFootPerSecond = 333,
        
        /// <summary>
        /// Volume block, from 334 through 344; cubic centimeter is added later at 366.
        /// </summary>
        igVolumeCubicMeter = 334,
        
        igVolumeCubicMillimeter = 335,
        
        igVolumeLiter = 336,
        
        igVolumeMilliliter = 337,
        
        igVolumeCubicInch = 338,
        
        igVolumeCubicFoot = 339,
        
        igVolumeCubicYard = 340,
        
        igVolumeGallon = 341,
        
        igVolumeQuart = 342,
        
        igVolumePint = 343,
        
        igVolumeFluidOunce = 344,
        
        /// <summary>
        /// The value 345 is not defined, so the numbering is not gap-free and values cannot be
        /// computed as a base plus an offset.
        /// </summary>
        igScalarNull = 346,
        
        /// <summary>
        /// Volume flow rate resumes the sequence at 347.
        /// </summary>
        igVolumeFlowRateCubicMeterPerSecond = 347,
        
        igVolumeFlowRateCubicMillimeterPerSecond = 348,
        
        igVolumeFlowRateLiterPerSecond = 349,
        
        igVolumeFlowRateMilliliterPerSecond = 350,
        
        igVolumeFlowRateCubicInchPerSecond = 351,
        
        igVolumeFlowRateCubicFootPerSecond = 352,
        
        igVolumeFlowRateCubicYardPerSecond = 353,
        
        igVolumeFlowRateGallonPerSecond = 354,
        
        /// <summary>
        /// Gallon per minute at 355 is the only per-minute volume flow unit; the block 347 to 355
        /// lists all per-second units first.
        /// </summary>
        igVolumeFlowRateGallonPerMinute = 355,
        
        /// <summary>
        /// Inductance comes here, after the volume flow block, rather than next to the other
        /// electrical units.
        /// </summary>
        igElectricalInductanceHenry = 356,
        
        /// <summary>
        /// From 357 on, values are appended out of category order, so a range check alone cannot
        /// tell which category a unit belongs to.
        /// </summary>
        igAngleDegreeSymbol = 357,
        
        igAngleMinuteSymbol = 358,
        
        igAngleSecondSymbol = 359,
        
        /// <summary>
        /// Foot and inch symbol forms are distance units, so the run from 357 to 361 mixes angle
        /// and distance codes.
        /// </summary>
        igDistanceFootSymbol = 360,
        
        igDistanceInchSymbol = 361,
        
        igAreaHectare = 362,
        
        igForcePerAreaNewtonPerSqrMillimeter = 363,
        
        igDynamicViscosityPoise = 364,
        
        igDynamicViscosityCentipoise = 365,
        
        /// <summary>
        /// Cubic centimeter at 366 is the highest code below 65536. No member lies between 367 and
        /// 65535, and casting such an int to this enum gives a value with no name, which
        /// Enum.IsDefined reports as false.
        /// </summary>
        igVolumeCubicCentimeter = 366,
        
        /// <summary>
        /// Values from 65536 upward form a second range above 16 bits, beginning with combined
        /// angle formats and survey distance units.
        /// </summary>
        igAngleDegreesMinutesSeconds = 65536,
        
        /// <summary>
        /// The enum uses the default int underlying type, so codes from 65536 up are stored whole.
        /// Narrowing one to short or ushort in an unchecked context wraps it, for example turning
        /// 65536 into 0.
        /// </summary>
        igAngleHPFormat = 65537,
        
        /// <summary>
        /// Survey distance units come in paired forms, with and without the two-character variant.
        /// </summary>
        igDistanceSurveyInchTwoCharacters = 65538,
        
        igDistanceSurveyKilofootTwoCharacters = 65539,
        
        igDistanceSurveyFootTwoCharacters = 65540,
        
        /// <summary>
        /// Nautical mile and kilofoot, at 65541 and 65542, are plain distance units placed between
        /// the two-character and plain survey forms.
        /// </summary>
        igDistanceNauticalMile = 65541,
        
        igDistanceKilofoot = 65542,
        
        /// <summary>
        /// The plain survey forms at 65543 to 65545 pair with the two-character forms at 65538 to
        /// 65540, but in a different order. The two-character forms run inch, kilofoot, foot; the
        /// plain forms run inch, foot, kilofoot.
        /// </summary>
        igDistanceSurveyInch = 65543,
        
        igDistanceSurveyFoot = 65544,
        
        igDistanceSurveyKilofoot = 65545,
        
        /// <summary>
        /// Later area units continue this upper range, from 65546 through 65552.
        /// </summary>
        igAreaDeciare = 65546,
        
        igAreaAres = 65547,
        
        igAreaCentare = 65548,
        
        igAreaSquareRod = 65549,
        
        igAreaPerch = 65550,
        
        igAreaSquareChain = 65551,
        
        /// <summary>
        /// Square link at 65552 ends the later area units, leaving area split across three places:
        /// 124 to 132, 362, and 65546 to 65552.
        /// </summary>
        igAreaSquareLink = 65552,
        
        /// <summary>
        /// Degree-minutes is an angle unit, yet it sits at the end of the upper range and not next
        /// to the angle block.
        /// </summary>
        igAngleDegreeMinutes = 65553,
    }
}
