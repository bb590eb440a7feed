/*
 * Stand-in for the two calls PowerRadio makes into the phone's system library (coredll).
 * There is no font registration and no soft keyboard here.
 */

/* Adds no font and answers 0 fonts added: the display font falls back to a default. */
int AddFontResource(const char *file)
{
    (void)file;
    return 0;
}

/* No soft input panel to show; reports success. */
int SipShowIM(int flags)
{
    (void)flags;
    return 1;
}
