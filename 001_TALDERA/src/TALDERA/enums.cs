/*
 * The enumerations the component shares with its COM host: the state of the declaration on
 * the form, the events sent back to the host, the financial year in hand, the run mode and the
 * accounting package that loads the component.
 */
using System;

namespace TALDERA
{
    /// <summary>
    /// State of the declaration: not yet saved, saved, or sent (then read-only).
    /// </summary>
    public enum enumStatusDAP
    {
        newDAP,
        existingDAP,
        sentDAP
    }

    /// <summary>
    /// Events the form raises towards the host.
    /// </summary>
    public enum enumEventType
    {
        sentCompleted
    }

    /// <summary>
    /// The financial year declared: the current one or an earlier one.
    /// </summary>
    public enum enumExercice
    {
        encours,
        anterieur
    }

    /// <summary>
    /// Run mode: at the office (client) or in test.
    /// </summary>
    public enum enumExecutionMode
    {
        client,
        test
    }

    /// <summary>
    /// The accounting package hosting the component.
    /// </summary>
    public enum enumLogicielCompta
    {
        JCA,
        CTW
    }
}
