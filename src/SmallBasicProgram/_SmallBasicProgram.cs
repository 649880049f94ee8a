/// <summary>
/// The six colour readings go in kub. Indices 0 to 2 hold port 1 for stops one to three. Indices 5,
/// 4 and 3 hold port 4 for the same stops, in that reverse order.
/// </summary>
internal sealed class _SmallBasicProgram
{
    private static Microsoft.SmallBasic.Library.Primitive speed;
    private static Microsoft.SmallBasic.Library.Primitive bc;
    private static Microsoft.SmallBasic.Library.Primitive b;
    private static Microsoft.SmallBasic.Library.Primitive c;
    private static Microsoft.SmallBasic.Library.Primitive a;
    private static Microsoft.SmallBasic.Library.Primitive grey;
    private static Microsoft.SmallBasic.Library.Primitive @true;
    private static Microsoft.SmallBasic.Library.Primitive @false;
    private static Microsoft.SmallBasic.Library.Primitive i;
    private static Microsoft.SmallBasic.Library.Primitive kub;

    internal static void _Main()
    {
        Microsoft.SmallBasic.Library.Internal.SmallBasicApplication.BeginProgram();
        speed = ((Microsoft.SmallBasic.Library.Primitive)30);
        bc = ((Microsoft.SmallBasic.Library.Primitive)"BC");
        b = ((Microsoft.SmallBasic.Library.Primitive)"B");
        c = ((Microsoft.SmallBasic.Library.Primitive)"C");
        a = ((Microsoft.SmallBasic.Library.Primitive)"A");
        // Threshold for line(). A reading above 15 percent counts as off the line, and 15 or less
        // counts as on it.
        grey = ((Microsoft.SmallBasic.Library.Primitive)15);
        @true = ((Microsoft.SmallBasic.Library.Primitive)"True");
        @false = ((Microsoft.SmallBasic.Library.Primitive)"False");
        SmallBasicEV3Extension.Motor.Start(a, ((Microsoft.SmallBasic.Library.Primitive)10));
        SmallBasicEV3Extension.Motor.Move(bc, speed, ((Microsoft.SmallBasic.Library.Primitive)100), @true);
        i = ((Microsoft.SmallBasic.Library.Primitive)0);
        while (true)
        {
            // Runs exactly three stops, with i at 0, 1 and 2.
            if (!Microsoft.SmallBasic.Library.Primitive.ConvertToBoolean((i <= ((Microsoft.SmallBasic.Library.Primitive)2))))
            {
                break;
            }

            while (true)
            {
                // Keeps following while either sensor reads above 50 percent. A stop is only
                // detected when ports 2 and 3 both read 50 or less together. This is a separate,
                // higher threshold from grey.
                if (!Microsoft.SmallBasic.Library.Primitive.ConvertToBoolean(Microsoft.SmallBasic.Library.Primitive.op_Or((SmallBasicEV3Extension.Sensor.ReadPercent(((Microsoft.SmallBasic.Library.Primitive)3)) > ((Microsoft.SmallBasic.Library.Primitive)50)), (SmallBasicEV3Extension.Sensor.ReadPercent(((Microsoft.SmallBasic.Library.Primitive)2)) > ((Microsoft.SmallBasic.Library.Primitive)50)))))
                {
                    break;
                }
                
                line();
            }
            SmallBasicEV3Extension.Motor.Stop(a, @true);
            // Advances 40 degrees past the point where the stop was detected, so both colour
            // readings below are taken at that position.
            SmallBasicEV3Extension.Motor.Move(bc, speed, ((Microsoft.SmallBasic.Library.Primitive)40), @true);
            kub = Microsoft.SmallBasic.Library.Primitive.SetArrayValue(SmallBasicEV3Extension.Sensor.ReadRawValue(((Microsoft.SmallBasic.Library.Primitive)1), ((Microsoft.SmallBasic.Library.Primitive)0)), kub, i);
            // Because of 5 - i, the third stop's port 4 reading lands in index 3 and the first
            // stop's in index 5.
            kub = Microsoft.SmallBasic.Library.Primitive.SetArrayValue(SmallBasicEV3Extension.Sensor.ReadRawValue(((Microsoft.SmallBasic.Library.Primitive)4), ((Microsoft.SmallBasic.Library.Primitive)0)), kub, (((Microsoft.SmallBasic.Library.Primitive)5) - i));
            i += ((Microsoft.SmallBasic.Library.Primitive)1);
        }
        SmallBasicEV3Extension.LCD.Clear();
        i = ((Microsoft.SmallBasic.Library.Primitive)0);
        while (true)
        {
            if (!Microsoft.SmallBasic.Library.Primitive.ConvertToBoolean((i <= ((Microsoft.SmallBasic.Library.Primitive)2))))
            {
                break;
            }

            // Row y = 0 shows port 1 readings left to right at x = 0, 30 and 60.
            SmallBasicEV3Extension.LCD.Write((i * ((Microsoft.SmallBasic.Library.Primitive)30)), ((Microsoft.SmallBasic.Library.Primitive)0), Microsoft.SmallBasic.Library.Primitive.GetArrayValue(kub, i));
            i += ((Microsoft.SmallBasic.Library.Primitive)1);
        }
        i = ((Microsoft.SmallBasic.Library.Primitive)3);
        while (true)
        {
            if (!Microsoft.SmallBasic.Library.Primitive.ConvertToBoolean((i <= ((Microsoft.SmallBasic.Library.Primitive)5))))
            {
                break;
            }

            // Row y = 10 shows indices 3 to 5 at x = 0, 30 and 60. Given the reverse storage, port
            // 4 readings appear third stop first.
            SmallBasicEV3Extension.LCD.Write(((i - ((Microsoft.SmallBasic.Library.Primitive)3)) * ((Microsoft.SmallBasic.Library.Primitive)30)), ((Microsoft.SmallBasic.Library.Primitive)10), Microsoft.SmallBasic.Library.Primitive.GetArrayValue(kub, i));
            i += ((Microsoft.SmallBasic.Library.Primitive)1);
        }
        // This never ends, so the screen stays up and the lines after the loop are never reached.
        while (Microsoft.SmallBasic.Library.Primitive.ConvertToBoolean(@true))
        {
        }
        Microsoft.SmallBasic.Library.TextWindow.PauseIfVisible();
        Microsoft.SmallBasic.Library.Internal.SmallBasicApplication.EndProgram();
    }
    /// <summary>
    /// Steers with ports 2 and 3 against grey. When both are above grey, or both at or below it, B
    /// and C both run at speed. When only one side is at or below grey, the motor on that side runs
    /// at 0, so the robot pivots toward the line.
    /// </summary>
    internal static void line()
    {
        if (Microsoft.SmallBasic.Library.Primitive.ConvertToBoolean((SmallBasicEV3Extension.Sensor.ReadPercent(((Microsoft.SmallBasic.Library.Primitive)2)) > grey)))
        {
            if (Microsoft.SmallBasic.Library.Primitive.ConvertToBoolean((SmallBasicEV3Extension.Sensor.ReadPercent(((Microsoft.SmallBasic.Library.Primitive)3)) > grey)))
            {
                SmallBasicEV3Extension.Motor.Start(bc, speed);
            }
            else
            {
                SmallBasicEV3Extension.Motor.Start(b, speed);
                SmallBasicEV3Extension.Motor.Start(c, ((Microsoft.SmallBasic.Library.Primitive)0));
            }
        }
        else
        {
            if (Microsoft.SmallBasic.Library.Primitive.ConvertToBoolean((SmallBasicEV3Extension.Sensor.ReadPercent(((Microsoft.SmallBasic.Library.Primitive)3)) > grey)))
            {
                SmallBasicEV3Extension.Motor.Start(b, ((Microsoft.SmallBasic.Library.Primitive)0));
                SmallBasicEV3Extension.Motor.Start(c, speed);
            }
            else
            {
                SmallBasicEV3Extension.Motor.Start(bc, speed);
            }
        }
    }
}
